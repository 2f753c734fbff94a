' Shows one call log entry as a wide DevExpress tile-bar item with four text elements: account
' user name top left, caller number centred, caller name or a count of matching customers bottom
' left, and call time top right. The item also carries a lazily created drop-down container
' holding a vertical bar with a new-customer item and a reject item. Each constructor stores the
' log before InitializeElements, because the lazily built elements read Log when they are first
' created. Customers walks up from the owning group's control to a uc_CallCenter to look up
' callers by number.
Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports U = NortaVan
Imports System.Windows.Forms

Public Class tile_CallLog
    Inherits TileBarItem

    ''' <summary>
    ''' Recomputes only the caller text from Log.Customer. After a customer is attached to the log,
    ''' the tile switches from the unknown-caller text to the customer's full name; number and time
    ''' stay as they were.
    ''' </summary>
    Public Sub Refresh()
        If Log.Customer Is Nothing Then
            ' 'Αγνωστος' is the placeholder shown when the log has no customer.
            elm_Caller.Text = "Αγνωστος"
        Else
            elm_Caller.Text = Log.Customer.FullName
        End If
    End Sub

    Private _Account As Object
    Private _Log As U.Data.PersistentObjects.Model.CallLog
    Private _Customers As List(Of U.Data.PersistentObjects.Model.Customer)
    ''' <summary>
    ''' Assigning DropDownControl first builds the popup. _Log is then stored before
    ''' InitializeElements so that elm_UserName can read Log.Account.
    ''' </summary>
    Sub New(Group As TileBarGroup, Log As U.Data.PersistentObjects.Model.CallLog)
        DropDownControl = Pop
        ShowDropDownButton = DefaultBoolean.True
        _Log = Log
        InitializeElements()
        If Log.Customer Is Nothing Then
            elm_Caller.Text = "Αγνωστος"
        Else
            elm_Caller.Text = Log.Customer.FullName
        End If
        elm_Number.Text = Log.CallerID
        ' HH:mm gives 24-hour time without seconds, so a DoDate of 14:05:33 shows as 14:05.
        elm_Time.Text = String.Format("{0:HH:mm}", Log.DoDate)
    End Sub
    Sub New(Account As Object, Log As U.Data.PersistentObjects.Model.CallLog)
        DropDownControl = Pop
        ShowDropDownButton = DefaultBoolean.True
        _Account = Account
        _Log = Log
        InitializeElements()

        If Log.Customer Is Nothing Then
            If Customer Is Nothing Then
                elm_Caller.Text = "Αγνωστος"
            Else
                elm_Caller.Text = String.Format("{0} πελάτες", Customers.Count)
            End If
        Else
            elm_Caller.Text = Log.Customer.FullName
        End If
        elm_Number.Text = Log.CallerID
        elm_Time.Text = String.Format("{0:HH:mm}", Log.DoDate)
    End Sub
    ''' <summary>
    ''' Uses the same initialisation order as the other constructors, storing the account and
    ''' customer list before InitializeElements.
    ''' </summary>
    Sub New(Account As Object, Log As U.Data.PersistentObjects.Model.CallLog, Customers As List(Of U.Data.PersistentObjects.Model.Customer))
        DropDownControl = Pop
        ShowDropDownButton = DefaultBoolean.True
        _Account = Account
        _Log = Log
        _Customers = Customers
        InitializeElements()

        If Customer Is Nothing Then
            elm_Caller.Text = "Αγνωστος"
        Else
            ' Shows the count followed by the word for customers, so three matches give '3
            ' πελάτες'.
            elm_Caller.Text = String.Format("{0} πελάτες", Customers.Count)
        End If
        elm_Number.Text = Log.CallerID
        elm_Time.Text = String.Format("{0:HH:mm}", Log.DoDate)
    End Sub

    ''' <summary>
    ''' Sets wide size, 3 px padding and the grey/orange normal and selected colours, then adds the
    ''' four elements in order. Reading each elm_ property here is what creates it, so Log must
    ''' already be set.
    ''' </summary>
    Private Sub InitializeElements()
        ItemSize = TileBarItemSize.Wide
        Padding = New Padding(3)
        With AppearanceItem
            With .Normal
                .BackColor = Color.WhiteSmoke
                .BorderColor = Color.WhiteSmoke
                .ForeColor = Color.DimGray
            End With
            With .Selected
                .BackColor = Color.Orange
                .BorderColor = Color.Orange
                .ForeColor = Color.White
            End With
        End With
        Elements.Add(elm_UserName)
        Elements.Add(elm_Number)
        Elements.Add(elm_Caller)
        Elements.Add(elm_Time)

    End Sub

    ''' <summary>
    ''' Field initialisers run before the constructor bodies, so f is ready when InitializeElements
    ''' first builds the elements. With a 9 pt default, the user name and time are 9 pt, the caller
    ''' is 7 pt and the number is 11 pt.
    ''' </summary>
    Dim f As Font = AppearanceObject.DefaultFont
    Private WithEvents _pop As TileBarDropDownContainer
    ''' <summary>
    ''' Built on first read, which each constructor triggers by assigning DropDownControl; later
    ''' reads return the same container.
    ''' </summary>
    Protected Friend ReadOnly Property Pop As TileBarDropDownContainer
        Get
            If _pop Is Nothing Then
                _pop = New TileBarDropDownContainer
                _pop.AutoSize = True
                ' GrowAndShrink lets the container resize to its content, while the vertical bar
                ' fills it through DockStyle.Fill.
                _pop.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink

                Dim bar As TileBar
                Dim grp As TileBarGroup
                Dim itmNewCustomer, itmReject As TileBarItem
                bar = New TileBar() With {.Parent = _pop,
                        .Dock = DockStyle.Fill,
                        .Orientation = System.Windows.Forms.Orientation.Vertical}
                grp = New TileBarGroup
                bar.Groups.Add(grp)
                itmNewCustomer = New TileBarItem() With {.Text = "Νέος πελάτης"}
                itmReject = New TileBarItem() With {.Text = "Απόρριψη"}
                grp.Items.Add(itmNewCustomer)
                grp.Items.Add(itmReject)
            End If
            Return _pop
        End Get
    End Property

    Private _elm_UserName As TileItemElement
    Public ReadOnly Property elm_UserName As TileItemElement
        Get
            If _elm_UserName Is Nothing Then
                _elm_UserName = New TileItemElement
                With _elm_UserName
                    .TextAlignment = TileItemContentAlignment.TopLeft
                    ' DirectCast needs Log.Account to be an Account instance; any other runtime
                    ' type throws InvalidCastException, and Nothing leads to a
                    ' NullReferenceException on UserName.
                    .Text = DirectCast(Log.Account, U.Data.PersistentObjects.Model.Account).UserName
                    With .Appearance
                        With .Normal
                            .Font = New Font(f.FontFamily.Name, f.Size)
                        End With
                        With .Selected
                            .Font = New Font(f.FontFamily.Name, f.Size)
                        End With
                    End With
                End With
            End If
            Return _elm_UserName
        End Get

    End Property
    Private _elm_Status As TileItemElement
    Private _elm_Caller As TileItemElement
    ''' <summary>
    ''' Text is two points below the default font and wraps, so a long name or the customer count
    ''' continues onto further lines at the bottom left.
    ''' </summary>
    Public ReadOnly Property elm_Caller As TileItemElement
        Get
            If _elm_Caller Is Nothing Then
                _elm_Caller = New TileItemElement
                With _elm_Caller
                    .TextAlignment = TileItemContentAlignment.BottomLeft
                    With .Appearance
                        With .Normal
                            .Font = New Font(f.FontFamily.Name, f.Size - 2)
                            .TextOptions.WordWrap = WordWrap.Wrap
                        End With
                        With .Selected
                            .Font = New Font(f.FontFamily.Name, f.Size - 2)
                            .TextOptions.WordWrap = WordWrap.Wrap
                        End With
                    End With
                End With
            End If
            Return _elm_Caller
        End Get

    End Property

    Private _elm_Number As TileItemElement
    Public ReadOnly Property elm_Number As TileItemElement
        Get
            If _elm_Number Is Nothing Then
                _elm_Number = New TileItemElement
                With _elm_Number
                    .TextAlignment = TileItemContentAlignment.MiddleCenter
                    With .Appearance
                        With .Normal
                            .Font = New Font(f.FontFamily.Name, f.Size + 2)
                        End With
                        With .Selected
                            .Font = New Font(f.FontFamily.Name, f.Size + 2)
                        End With
                    End With
                End With
            End If
            Return _elm_Number
        End Get

    End Property

    Private _elm_Time As TileItemElement
    Public ReadOnly Property elm_Time As TileItemElement
        Get
            If _elm_Time Is Nothing Then
                _elm_Time = New TileItemElement
                With _elm_Time
                    .TextAlignment = TileItemContentAlignment.TopRight
                    With .Appearance
                        With .Normal
                            .Font = New Font(f.FontFamily.Name, f.Size)
                            .TextOptions.WordWrap = WordWrap.Wrap
                        End With
                        With .Selected
                            .Font = New Font(f.FontFamily.Name, f.Size)
                            .TextOptions.WordWrap = WordWrap.Wrap
                        End With
                    End With
                End With
            End If
            Return _elm_Time
        End Get

    End Property

    Public ReadOnly Property Account As Object
        Get
            Return _Account
        End Get
    End Property

    Public ReadOnly Property Log As U.Data.PersistentObjects.Model.CallLog
        Get
            Return _Log
        End Get
    End Property

    ''' <summary>
    ''' Reads Log.Customer on every call instead of caching it.
    ''' </summary>
    Public ReadOnly Property Customer As U.Data.PersistentObjects.Model.Customer
        Get
            Return Log.Customer
        End Get
    End Property

    ''' <summary>
    ''' Resolved on every read. Group.Control must be a CallHistory whose grandparent control is a
    ''' uc_CallCenter, otherwise CType throws InvalidCastException, or a NullReferenceException is
    ''' thrown when the item has no group. The list comes from GetCallers for this log's caller
    ''' number.
    ''' </summary>
    Public ReadOnly Property Customers As List(Of U.Data.PersistentObjects.Model.Customer)
        Get
            Dim cc = CType(CType(Group.Control, CallHistory).Parent.Parent, uc_CallCenter)
            Return cc.GetCallers(Log.CallerID)
        End Get
    End Property

End Class

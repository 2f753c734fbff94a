' Shows one customer's records as a set of tabbed grids, with one grid per value of the View enum,
' inside a WindowsUI page group. The constructor builds and caches a GridControl for each enum
' value and wraps it in a document tagged with that value. When a customer is set through
' SetCurrentCustomer or Assign, the selected tab's grid is bound to the rows GetGridData returns
' for that customer. Switching tabs later re-queries through DocumentActivated. A button panel
' adds action buttons that call the owning screen, plus a customer button whose peek form shows a
' vertical bar of customer commands.
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Data
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Utils.DevX

Partial Public Class uc_Store
    Inherits BaseObjects.oXtraUserControl

    ''' <summary>
    ''' Owning screen: the action buttons and the customer bar call into it. It must be assigned
    ''' before InitButtonPanel runs, because the action button getters bind their Click handlers to
    ''' its methods at creation.
    ''' </summary>
    Protected Friend Page As StoreScreen

#Region " Windows Form Designer generated code "
    Public Sub New(ByVal Page As Views.WindowsUI.PageGroup)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Page = Page
        ' UI_SearchDelay is in seconds. Zero keeps the editor's default firing mode, so the search
        ' box raises EditValueChanged on every change. Any other value delays firing, for example
        ' 2 becomes 2000 ms.
        If dbHelper.Defaults.CurrentDevice.UI_SearchDelay = 0 Then
            dx_te_Search.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Else
            dx_te_Search.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Delayed
            dx_te_Search.Properties.EditValueChangedDelay = dbHelper.Defaults.CurrentDevice.UI_SearchDelay * 1000
        End If
        ' The documents are created only at run time. In the designer the page group stays empty
        ' and only the button panel is set up.
        If Not Me.DesignMode Then
            WindowsUIView.ActivateContainer(dx_PageGroup_Main)
            ' Enumerates every View value in declaration order, so tabs appear in that order. Each
            ' tab's caption is taken from Captions by the enum's integer value.
            For Each v As View In [Enum].GetValues(GetType(View))
                Dim Grid As GridControl = GetGrid(v)
                Dim Doc As BaseDocument = WindowsUIView.AddDocument(Grid, Nothing)
                With Doc
                    .Tag = v
                    ' Captions is indexed by the enum's numeric value, so the array order must
                    ' match the View declaration order. Adding an enum member without adding a
                    ' caption throws IndexOutOfRangeException here.
                    .Caption = Captions(v)
                End With
                DirectCast(dx_PageGroup_Main, Views.WindowsUI.DocumentGroup).Items.Add(CType(Doc, Document))
            Next
        End If
        Me.InitButtonPanel()

    End Sub
    ''' <summary>
    ''' Returns the cached grid for a View, or builds a new one with a borderless GridView named
    ''' after the view and caches it. A second call for the same view returns the same control
    ''' instance.
    ''' </summary>
    Private Function GetGrid(ByVal View As View) As GridControl
        Dim Grid As GridControl = Nothing
        If Not Grids.ContainsKey(View) Then
            Grid = New GridControl
            With Grid
                Dim Gv As New GridView
                With Gv
                    .BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
                    .Name = View.ToString
                    ' The view's Tag holds a layout file path built from Path and the view name,
                    ' for example CallCenter\ShowAll\Carpets.xml. Field initializers run before
                    ' the constructor body, so Path is already set when this executes.
                    .Tag = String.Format("{0}\{1}.xml", Path, View.ToString)
                End With
                .MainView = Gv
            End With

            ' If initialising the view fails, the user sees a message box and the grid is still
            ' cached and returned with its default layout, so building the tabs continues.
            Try
                NortaVan.Utils.DevX.Grid.Initialize(Grid.MainView, "CallCenter")
            Catch ex As Exception
                UiHelper.ShowMessageBox("Φόρτωση εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

            Grids.Add(View, Grid)
        Else
            Grid = Grids(View)
        End If
        Return Grid
    End Function
    ''' <summary>
    ''' Tab captions in View enum order: position i is the caption for the View whose value is i.
    ''' </summary>
    Private Captions As String() = New String() {"Είδη", "Ραντεβού", "Παραλαβές", "Παραδόσεις", "Κλήσεις", "Μηνύματα", "Σημειώσεις"}
    Private Path As String = "CallCenter\ShowAll"

    Private _Grids As Dictionary(Of View, GridControl)

    ''' <summary>
    ''' Lazily created map from View to its grid, filled by GetGrid. Each view gets exactly one grid
    ''' for the life of the control.
    ''' </summary>
    Private ReadOnly Property Grids As Dictionary(Of View, GridControl)
        Get
            If Object.Equals(_Grids, Nothing) Then
                _Grids = New Dictionary(Of View, GridControl)
            End If
            Return _Grids
        End Get
    End Property
#End Region
#Region " Properties "
    Public Property CurrentView
        Get
            Dim Result = Nothing

            Return Result
        End Get
        Set(ByVal value)
            If Not Object.Equals(value, Nothing) Then

            End If

        End Set
    End Property
    ''' <summary>
    ''' Ctrl+F moves focus to the search box and selects its text so typing replaces it. Returning
    ''' True marks the key as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Control Or Keys.F) Then
            With dx_te_Search
                .Focus()
                .SelectAll()
            End With
            Return True
        Else
            ' Every other key returns False without going through the base implementation.
            Return False
        End If
    End Function

#End Region
    ''' <summary>
    ''' Customer most recently made current through SetCurrentCustomer. It is exposed publicly as
    ''' CurrentCustomer.
    ''' </summary>
    Private _CurrentCustomer As Customer
    ''' <summary>
    ''' Customer whose records the grids show. Only Assign sets it, so calling Assign directly can
    ''' make it differ from _CurrentCustomer.
    ''' </summary>
    Private _Customer As Customer

#Region " Customer Interface"
    Public ReadOnly Property CurrentCustomer As Customer
        Get
            Return _CurrentCustomer
        End Get
    End Property
    ''' <summary>
    ''' Refreshes the customer from the data store, then records it and pushes it to FullInfos and
    ''' to the grids. A Nothing value fails at Reload, before any state changes, and the exception
    ''' is rethrown to the caller.
    ''' </summary>
    Public Sub SetCurrentCustomer(ByVal value As Customer, Optional AdjustMap As Boolean = True, Optional SuggestDay As Boolean = False)
        Try
            value.Reload()
            _CurrentCustomer = value
            Me.FullInfos.Customer = value
            ' Target and Year keep their defaults, so setting a customer always shows the Carpets
            ' tab with the year-0 carpet filter.
            Me.Assign(Customer:=value)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Loads the customer of the key (a search result's OID) and makes it current as above.
    ''' </summary>
    Public Sub SetCurrentCustomer(ByVal CustomerID As Guid, Optional AdjustMap As Boolean = True, Optional SuggestDay As Boolean = False)
        SetCurrentCustomer(dbHelper.Session.GetObjectByKey(Of Customer)(CustomerID), AdjustMap, SuggestDay)
    End Sub

#End Region
    ''' <summary>
    ''' Any document whose content is requested through this event gets a bare GridControl. That
    ''' grid has no GridView setup and no entry in Grids.
    ''' </summary>
    Private Sub WindowsUIView_QueryControl(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles WindowsUIView.QueryControl
        e.Control = New GridControl
    End Sub
    ''' <summary>
    ''' Each time a tagged document is activated, its grid is rebound for the current Customer. Tab
    ''' switches therefore run fresh queries and always use Year 0 for carpets.
    ''' </summary>
    Private Sub WindowsUIView_DocumentActivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles WindowsUIView.DocumentActivated
        If Not Object.Equals(e.Document.Tag, Nothing) Then
            If TypeOf e.Document.Tag Is View Then
                Dim v As View = e.Document.Tag
                Dim c = e.Document.Control
                If Not Object.Equals(c, Nothing) Then
                    With DirectCast(c, GridControl)
                        Dim v_ As View = e.Document.Tag
                        ' GetGridData returns Nothing while no customer is assigned, which leaves
                        ' the grid with no data source.
                        .DataSource = GetGridData(v_)
                        ApplySelection(c, v_)
                    End With
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cancelling this event keeps the WindowsUI navigation bars from ever appearing, so tab
    ''' changes come only from code or the page group headers.
    ''' </summary>
    Private Sub WindowsUIView_NavigationBarsShowing(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.NavigationBarsCancelEventArgs) Handles WindowsUIView.NavigationBarsShowing
        e.Cancel = True
    End Sub

    Private ReadOnly Property Customer As Customer
        Get
            Return _Customer
        End Get
    End Property

    ''' <summary>
    ''' Builds the data source for one tab by filtering the matching query on Customer's OID. ToList
    ''' runs the query immediately. Year only affects the Carpets tab, and an unknown view yields
    ''' Nothing.
    ''' </summary>
    Private Function GetGridData(ByVal View As View, Optional ByVal Year As Int16 = 0) As Object
        Dim Result = Nothing
        If Object.Equals(Customer, Nothing) Then
            Return Nothing
        End If
        Select Case View
            Case View.Carpets
                Result = FilterCarpets(View, Year)
            Case View.Apps
                ' Appointments are sorted newest DoDate first. Receipts and deliveries below are
                ' sorted by PUBLISHED descending and matched on ACCEPTER rather than Customer.
                Result = iAppointments.Where(Function(i) i.Customer.OID = Customer.OID).Select(Function(i) i).OrderByDescending(Function(i) i.DoDate).ToList
            Case View.Receipts
                Dim intermediary = iReceipts.Where(Function(i) i.ACCEPTER.OID = Customer.OID).Select(Function(i) i)
                Result = intermediary.OrderByDescending(Function(i) i.PUBLISHED).ToList
            Case View.Deliveries
                Dim intermediary = iDeliveries.Where(Function(i) i.ACCEPTER.OID = Customer.OID).Select(Function(i) i)
                Result = intermediary.OrderByDescending(Function(i) i.PUBLISHED).ToList
            Case View.Messages
                ' Messages, notes and calls are not explicitly ordered, so rows appear in the
                ' order the query returns them.
                Result = iMessages.Where(Function(i) i.Customer.OID = Customer.OID).Select(Function(i) i).ToList
            Case View.Notes
                Result = iNotes.Where(Function(i) i.Customer.OID = Customer.OID).Select(Function(i) i).ToList
            Case View.Calls
                Result = iCalls.Where(Function(i) i.Customer.OID = Customer.OID).Select(Function(i) i).ToList
            Case Else
                Result = Nothing
        End Select
        Return Result
    End Function


    ''' <summary>
    ''' Each query property creates its XPQuery against dbHelper.Session on first use and reuses it
    ''' afterwards. Results therefore reflect whatever that shared session loads.
    ''' </summary>
    Protected Friend ReadOnly Property iAppointments As XPQuery(Of Appointment)
        Get
            If Object.Equals(_Appointments, Nothing) Then
                _Appointments = New XPQuery(Of Appointment)(dbHelper.Session)
            End If
            Return _Appointments
        End Get
    End Property
    Protected Friend ReadOnly Property iCarpets As XPQuery(Of Carpet)
        Get
            If Object.Equals(_Carpets, Nothing) Then
                _Carpets = New XPQuery(Of Carpet)(dbHelper.Session)
            End If
            Return _Carpets
        End Get
    End Property
    Protected Friend ReadOnly Property iCalls As XPQuery(Of CallLog)
        Get
            If Object.Equals(_Calls, Nothing) Then
                _Calls = New XPQuery(Of CallLog)(dbHelper.Session)
            End If
            Return _Calls
        End Get
    End Property
    Protected Friend ReadOnly Property iIncomings As XPQuery(Of Incoming)
        Get
            If Object.Equals(_Incomings, Nothing) Then
                _Incomings = New XPQuery(Of Incoming)(dbHelper.Session)
            End If
            Return _Incomings
        End Get
    End Property
    Protected Friend ReadOnly Property iReceipts As XPQuery(Of Receipt)
        Get
            If Object.Equals(_Receipts, Nothing) Then
                _Receipts = New XPQuery(Of Receipt)(dbHelper.Session)
            End If
            Return _Receipts
        End Get
    End Property
    Protected Friend ReadOnly Property iDeliveries As XPQuery(Of Delivery)
        Get
            If Object.Equals(_Deliveries, Nothing) Then
                _Deliveries = New XPQuery(Of Delivery)(dbHelper.Session)
            End If
            Return _Deliveries
        End Get
    End Property
    Protected Friend ReadOnly Property iCustomers As XPQuery(Of Customer)
        Get
            If _Customers Is Nothing Then
                _Customers = New XPQuery(Of Customer)(dbHelper.Session)
            End If
            Return _Customers
        End Get
    End Property
    Protected Friend ReadOnly Property iNotes As XPQuery(Of Note)
        Get
            If Object.Equals(_Notes, Nothing) Then
                _Notes = New XPQuery(Of Note)(dbHelper.Session)
            End If
            Return _Notes
        End Get
    End Property
    Protected Friend ReadOnly Property iMessages As XPQuery(Of SmsMessage)
        Get
            If Object.Equals(_Messages, Nothing) Then
                _Messages = New XPQuery(Of SmsMessage)(dbHelper.Session)
            End If
            Return _Messages
        End Get
    End Property


#Region " Variables "


    ''' <summary>
    ''' Backing fields for the lazily created query properties above. Each stays Nothing until its
    ''' property is first read.
    ''' </summary>
    Private _Appointments As XPQuery(Of Appointment)
    Private _Receipts As XPQuery(Of Receipt)
    Private _Deliveries As XPQuery(Of Delivery)
    Private _Incomings As XPQuery(Of Incoming)
    Private _Carpets As XPQuery(Of Carpet)
    Private _Calls As XPQuery(Of CallLog)
    Private _Notes As XPQuery(Of Note)
    Private _Messages As XPQuery(Of SmsMessage)
    Private _Customers As XPQuery(Of Customer)

#End Region


#Region " Buttons "
    Private _ContactButton As WindowsUIButton
    Private _Button_NewContact As WindowsUIButton
    Private _Button_EditContact As WindowsUIButton
    Private _Button_NewNote As WindowsUIButton
    Private _Button_Geocode As WindowsUIButton

#End Region


    Public Enum View
        Carpets
        Apps
        Receipts
        Deliveries
        Calls
        Messages
        Notes
    End Enum

    ''' <summary>
    ''' Sets the displayed customer and shows the Target tab bound to that customer's data. Layout
    ''' is suspended while the tab selection and data source change, then resumed.
    ''' </summary>
    Public Sub Assign(ByVal Customer As Customer, Optional ByVal Target As View = View.Carpets, Optional ByVal Year As Int16 = 0)
        Me._Customer = Customer
        Me.SuspendLayout()

        ' The tab is switched only when the selected document's Tag differs from Target. The first
        ' document whose Tag equals Target is chosen.
        If CType(dx_PageGroup_Main.SelectedDocument, Views.BaseDocument).Tag <> Target Then
            dx_PageGroup_Main.SetSelected(CType(dx_PageGroup_Main.Items _
                                               .Select(Function(i) CType(i, Views.BaseDocument)) _
                                               .Where(Function(i) i.Tag = Target) _
                                               .Select(Function(i) CType(i, Views.BaseDocument)) _
                                               .FirstOrDefault, Views.WindowsUI.Document), True)

        End If
        ' Whether or not the tab changed, the selected document's grid is rebound using that
        ' document's own View tag. Year is passed through, so only a Carpets selection uses it.
        With CType(CType(Me.dx_PageGroup_Main.SelectedDocument, BaseDocument).Control, GridControl)
            .DataSource = Me.GetGridData(CType(CType(Me.dx_PageGroup_Main.SelectedDocument, BaseDocument).Tag, View), Year)
            Me.ApplySelection(CType(Me.dx_PageGroup_Main.SelectedDocument, BaseDocument).Control, CType(Me.dx_PageGroup_Main.SelectedDocument, BaseDocument).Tag)
        End With
        ' Activates the page group again so the selected tab is the one shown.
        WindowsUIView.Controller.Activate(Me.dx_PageGroup_Main)
        Me.ResumeLayout()
    End Sub
    Private Sub ApplySelection(ByVal ctrl As GridControl, v As View)
    End Sub

    ''' <summary>
    ''' Lists carpets reached through the customer's Incoming records, each paired with the infos
    ''' value of a CarpetHelper. Rows are sorted by Seazon descending, then Code ascending. It
    ''' returns Nothing when no customer is assigned.
    ''' </summary>
    Public Function FilterCarpets(ByVal View As View, Optional ByVal Year As Int16 = 0) As Object
        Dim Result = Nothing
        If Object.Equals(Customer, Nothing) Then
            Return Nothing
        End If
        ' Year 0 or the current year selects every carpet not yet finalized, from any season. Any
        ' other year, for example one in the past, selects only carpets whose Seazon equals it,
        ' finalized or not.
        If Object.Equals(Year, Nothing) OrElse Year = 0 OrElse Year = DateTime.Today.Year Then
            Dim intermediary1 As XPQuery(Of Incoming) = New XPQuery(Of Incoming)(dbHelper.Session)
            Dim filtered1 As IQueryable(Of Incoming) = intermediary1.Where(Function(i) i.Receipt.ACCEPTER.OID = Me.Customer.OID AndAlso i.Carpet.Finalized = False)
            ' Projects each row to an anonymous object holding the carpet and its helper infos, so
            ' the grid columns come from those two members.
            Dim intermediary2 = filtered1.Select(Function(i) New With {i.Carpet, New NortaVan.Data.Controler.CarpetHelper(i.Carpet, Nothing).infos})
            Dim filtered2 = intermediary2.OrderByDescending(Function(i) i.Carpet.Seazon).ThenBy(Function(i) i.Carpet.Code)
            Result = filtered2.ToList
        Else

            ' Same pipeline as above; only the Where condition differs.
            Dim intermediary1 As XPQuery(Of Incoming) = New XPQuery(Of Incoming)(dbHelper.Session)
            Dim filtered1 As IQueryable(Of Incoming) = intermediary1.Where(Function(i) i.Receipt.ACCEPTER.OID = Me.Customer.OID AndAlso i.Carpet.Seazon = Year)
            Dim intermediary2 = filtered1.Select(Function(i) New With {i.Carpet, New NortaVan.Data.Controler.CarpetHelper(i.Carpet, Nothing).infos})
            Dim filtered2 = intermediary2.OrderByDescending(Function(i) i.Carpet.Seazon).ThenBy(Function(i) i.Carpet.Code)
            Result = filtered2.ToList
        End If

        Return Result
    End Function


    ''' <summary>
    ''' Inserts the four buttons at the front of the panel in this order: appointment, delivery,
    ''' receipt, customer. Any buttons already on the panel shift after them.
    ''' </summary>
    Private Sub InitButtonPanel()
        With WindowsUIButtonPanel
            .Buttons.Insert(0, NewAppButton)
            .Buttons.Insert(1, NewDeliveryButton)
            .Buttons.Insert(2, NewReceiptButton)
            .Buttons.Insert(3, ContactButton)
        End With
    End Sub
    ''' <summary>
    ''' Customer button, created once. Its click opens the panel's peek form, and
    ''' QueryPeekFormContent fills that form with CustomerBar.
    ''' </summary>
    Private ReadOnly Property ContactButton As WindowsUIButton
        Get
            If Object.Equals(_ContactButton, Nothing) Then
                _ContactButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _ContactButton
                    .Caption = "Πελάτης"
                    .IsLeft = True
                End With
                AddHandler _ContactButton.Click, AddressOf Me.CustomerButton_Click
            End If
            Return _ContactButton
        End Get

    End Property
    ''' <summary>
    ''' The clicked button is passed as sender and identifies which button the peek form belongs to.
    ''' </summary>
    Private Sub CustomerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        WindowsUIButtonPanel.ShowPeekForm(CType(sender, DevExpress.XtraEditors.ButtonPanel.IBaseButton))
    End Sub
#Region " CustomerBar "


    ''' <summary>
    ''' Each command button is created once. Its Tag holds the command value that
    ''' CustomerBar_ButtonClick switches on.
    ''' </summary>
    Private ReadOnly Property Button_NewContact As WindowsUIButton
        Get
            If Object.Equals(_Button_NewContact, Nothing) Then
                _Button_NewContact = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _Button_NewContact
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Add
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Add
                    .Tag = NortaVan.Core.General.Buttons.Customer_Create
                End With
            End If
            Return _Button_NewContact
        End Get
    End Property
    Private ReadOnly Property Button_EditContact As WindowsUIButton
        Get
            If Object.Equals(_Button_EditContact, Nothing) Then
                _Button_EditContact = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _Button_EditContact
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Edit
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Edit
                    .Tag = NortaVan.Core.General.Buttons.Customer_Edit
                End With
            End If
            Return _Button_EditContact
        End Get
    End Property
    Private ReadOnly Property Button_NewNote As WindowsUIButton
        Get
            If Object.Equals(_Button_NewNote, Nothing) Then
                _Button_NewNote = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _Button_NewNote
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Note
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Note
                    .Tag = NortaVan.Core.General.Buttons.Customer_Note
                End With
            End If
            Return _Button_NewNote
        End Get
    End Property
    Private ReadOnly Property Button_Geocode As WindowsUIButton
        Get
            If Object.Equals(_Button_Geocode, Nothing) Then
                _Button_Geocode = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _Button_Geocode
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.Mapit
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Mapit
                    .Tag = NortaVan.Core.General.Buttons.Customer_Geocode
                End With
            End If
            Return _Button_Geocode
        End Get
    End Property

    Private WithEvents _CustomerBar As WindowsUIButtonPanel
    ''' <summary>
    ''' Vertical 100x320 panel of customer commands, created on first use and shown inside the
    ''' customer button's peek form.
    ''' </summary>
    Private ReadOnly Property CustomerBar As WindowsUIButtonPanel
        Get
            If Object.Equals(_CustomerBar, Nothing) Then
                _CustomerBar = New WindowsUIButtonPanel
                AddHandler _CustomerBar.ButtonClick, AddressOf Me.CustomerBar_ButtonClick
                _CustomerBar.Buttons.AddRange(New DevExpress.XtraBars.Docking2010.WindowsUIButton() {Button_NewContact, _
                                                                                                     Button_EditContact, _
                                                                                                     Button_NewNote, _
                                                                                                     Button_Geocode})
                ' The separator goes in at index 1, so the order is Add, separator, Edit, Note,
                ' Map.
                _CustomerBar.Buttons.Insert(1, New DevExpress.XtraBars.Docking2010.WindowsUISeparator)
                With _CustomerBar
                    .Orientation = System.Windows.Forms.Orientation.Vertical
                    .Size = New System.Drawing.Size(100, 320)
                    .WrapButtons = True
                End With
            End If
            Return _CustomerBar
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Closes the peek form first, then dispatches on the clicked button's Tag to the owning
    ''' screen's customer method.
    ''' </summary>
    Private Sub CustomerBar_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        Me.WindowsUIButtonPanel.HidePeekForm()
        Select Case DirectCast(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag
            Case NortaVan.Core.General.Buttons.Customer_Create
                Me.Page.Customer_Create()
            Case NortaVan.Core.General.Buttons.Customer_Edit
                Me.Page.Customer_Edit()
            Case NortaVan.Core.General.Buttons.Customer_Note
                Me.Page.Customer_Note()
            Case NortaVan.Core.General.Buttons.Customer_Geocode

        End Select
    End Sub

    ''' <summary>
    ''' Only the customer button gets peek content. For any other button the Control is left as the
    ''' event supplied it.
    ''' </summary>
    Private Sub WindowsUIButtonPanel_QueryPeekFormContent(sender As Object, e As DevExpress.XtraBars.Docking2010.QueryPeekFormContentEventArgs) Handles WindowsUIButtonPanel.QueryPeekFormContent
        If e.Button Is Me.ContactButton Then
            e.Control = Me.CustomerBar
        End If
    End Sub
    Private Sub WindowsUIView_DocumentDeactivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles WindowsUIView.DocumentDeactivated

    End Sub
#Region " Actions "
    Private _NewReceiptButton As WindowsUIButton

    ''' <summary>
    ''' Action button, created once. Its Tag string is what distinguishes it from the other action
    ''' buttons, which all share the screen's NewAction_ButtonClick handler.
    ''' </summary>
    Private ReadOnly Property NewReceiptButton As WindowsUIButton
        Get
            If Object.Equals(_NewReceiptButton, Nothing) Then
                _NewReceiptButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _NewReceiptButton
                    .Caption = "Παραλαβή"
                    .Tag = "Receipts"
                    .IsLeft = True
                End With
                ' Binding the handler needs Page to be set already. The constructor assigns Page
                ' before calling InitButtonPanel, which is the first place this property is read.
                AddHandler _NewReceiptButton.Click, AddressOf Me.Page.NewAction_ButtonClick
            End If
            Return _NewReceiptButton
        End Get
    End Property

    Private _NewDeliveryButton As WindowsUIButton

    ''' <summary>
    ''' Delivery action button, built the same way as the receipt button and tagged "Deliveries".
    ''' </summary>
    Private ReadOnly Property NewDeliveryButton As WindowsUIButton
        Get
            If Object.Equals(_NewDeliveryButton, Nothing) Then
                _NewDeliveryButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _NewDeliveryButton
                    .Caption = "Παράδωση"
                    .Tag = "Deliveries"
                    .IsLeft = True
                End With
                AddHandler _NewDeliveryButton.Click, AddressOf Me.Page.NewAction_ButtonClick
            End If
            Return _NewDeliveryButton
        End Get
    End Property
    Private _NewAppButton As WindowsUIButton

    ''' <summary>
    ''' Appointment action button, tagged "Appointments". InitButtonPanel places it first on the
    ''' panel.
    ''' </summary>
    Private ReadOnly Property NewAppButton As WindowsUIButton
        Get
            If Object.Equals(_NewAppButton, Nothing) Then
                _NewAppButton = New DevExpress.XtraBars.Docking2010.WindowsUIButton()
                With _NewAppButton
                    .Caption = "Ραντεβού"
                    .Tag = "Appointments"
                    .IsLeft = True
                End With
                AddHandler _NewAppButton.Click, AddressOf Me.Page.NewAction_ButtonClick
            End If
            Return _NewAppButton
        End Get
    End Property

#End Region
End Class

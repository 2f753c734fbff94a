' Shows a popup that describes one map marker at a time from a list of markers. Each marker
' carries either an appointment or a custom record in its "Tag" attribute. Assign loads the marker
' list, and ShowInfos builds a MyInfos entry for the chosen index and binds it as the popup's
' DataContext. Clicks on popup elements are routed by element id: they page through the list,
' place a call, select the customer in the active call-center view, or move an appointment's route
' order through SetSort, which commits and rebinds the map layer. Hiding the popup clears the list
' and resets the index, so it needs a fresh Assign before it shows anything again.
Imports System.Text.Json.Serialization
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting.Native.Navigation
Imports DevExpress.XtraReports.Parameters
Imports NortaVan.Data.Controler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraMap
Imports DevExpress.Utils.Html


Partial Public Class uc_cpi
    Inherits DevExpress.XtraEditors.HtmlContentPopup
    ''' <summary>
    ''' Flat display record that is bound as the popup's DataContext. It is filled either from an
    ''' appointment and its customer or from a custom record. The debugger display shows whatever
    ''' ToString returns.
    ''' </summary>
    <DebuggerDisplay("{GetDebuggerDisplay(),nq}")>
    Public Class MyInfos

        Private _Day As String
        Private _LastName As String
        Private _FirstName As String
        Private _Address As String
        Private _Region As String
        Private _HomePhone As String
        Private _WorkPhone As String
        Private _MobilePhone As String
        Private _Remarks As String
        ''' <summary>
        ''' Receipt and Delivery hold an image only when the appointment has that document, and
        ''' Nothing otherwise. ShowInfos always leaves Sale as Nothing.
        ''' </summary>
        Private _Receipt As Bitmap
        Private _Delivery As Bitmap
        Private _Sale As Bitmap
        ''' <summary>
        ''' For appointments, Starts and Finish hold the start and finish times as "HH:mm". For
        ''' custom records, Starts holds a fixed label and Finish holds the record's item count.
        ''' </summary>
        Private _Starts As String
        Private _Finish As String
        ''' <summary>
        ''' Current is the 1-based position of the shown marker and Total is the list size, used for
        ''' paging display. Sort copies the route order.
        ''' </summary>
        Private _Current As Short
        Private _Total As Short
        Private _Sort As Short

        Public Property Day As String
            Get
                Return _Day
            End Get
            Set(value As String)
                _Day = value
            End Set
        End Property
        Public Property LastName As String
            Get
                Return _LastName
            End Get
            Set(value As String)
                _LastName = value
            End Set
        End Property
        Public Property FirstName As String
            Get
                Return _FirstName
            End Get
            Set(value As String)
                _FirstName = value
            End Set
        End Property
        Public Property Address As String
            Get
                Return _Address
            End Get
            Set(value As String)
                _Address = value
            End Set
        End Property
        Public Property Region As String
            Get
                Return _Region
            End Get
            Set(value As String)
                _Region = value
            End Set
        End Property
        Public Property HomePhone As String
            Get
                Return _HomePhone
            End Get
            Set(value As String)
                _HomePhone = value
            End Set
        End Property
        Public Property WorkPhone As String
            Get
                Return _WorkPhone
            End Get
            Set(value As String)
                _WorkPhone = value
            End Set
        End Property
        Public Property MobilePhone As String
            Get
                Return _MobilePhone
            End Get
            Set(value As String)
                _MobilePhone = value
            End Set
        End Property
        Public Property Remarks As String
            Get
                Return _Remarks
            End Get
            Set(value As String)
                _Remarks = value
            End Set
        End Property
        Public Property Receipt As Bitmap
            Get
                Return _Receipt
            End Get
            Set(value As Bitmap)
                _Receipt = value
            End Set
        End Property
        Public Property Delivery As Bitmap
            Get
                Return _Delivery
            End Get
            Set(value As Bitmap)
                _Delivery = value
            End Set
        End Property
        Public Property Sale As Bitmap
            Get
                Return _Sale
            End Get
            Set(value As Bitmap)
                _Sale = value
            End Set
        End Property
        Public Property Starts As String
            Get
                Return _Starts
            End Get
            Set(value As String)
                _Starts = value
            End Set
        End Property
        Public Property Finish As String
            Get
                Return _Finish
            End Get
            Set(value As String)
                _Finish = value
            End Set
        End Property
        Public Property Current As Short
            Get
                Return _Current
            End Get
            Set(value As Short)
                _Current = value
            End Set
        End Property
        Public Property Total As Short
            Get
                Return _Total
            End Get
            Set(value As Short)
                _Total = value
            End Set
        End Property
        Public Property Sort As Short
            Get
                Return _Sort
            End Get
            Set(value As Short)
                _Sort = value
            End Set
        End Property

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Arguments follow the property order. Sort is set through its property, which has the
        ''' same effect as setting the field.
        ''' </summary>
        Public Sub New(day As String, lastName As String, firstName As String, address As String, region As String, homePhone As String, workPhone As String, mobilePhone As String, remarks As String, receipt As Bitmap, delivery As Bitmap, sale As Bitmap, starts As String, finish As String, current As Short, total As Short, Sort As Short)
            _Day = day
            _LastName = lastName
            _FirstName = firstName
            _Address = address
            _Region = region
            _HomePhone = homePhone
            _WorkPhone = workPhone
            _MobilePhone = mobilePhone
            _Remarks = remarks
            _Receipt = receipt
            _Delivery = delivery
            _Sale = sale
            _Starts = starts
            _Finish = finish
            _Current = current
            _Total = total
            Me.Sort = Sort
        End Sub

        Private Function GetDebuggerDisplay() As String
            Return ToString()
        End Function
    End Class

    ''' <summary>
    ''' Assign stores the caller's list itself rather than a copy, so the Clear in the Hidden
    ''' handler also empties that caller's list.
    ''' </summary>
    Protected Friend _items As List(Of Object)
    Protected Friend CurrentObject As Object
    ''' <summary>
    ''' Zero-based index of the marker on display. The click handler reads it to find the current
    ''' item and to page.
    ''' </summary>
    Protected Friend CurrentIDX As Integer

    Public ReadOnly Property Items As List(Of Object)
        Get
            Return _items
        End Get
    End Property

    ''' <summary>
    ''' Except is a set difference, so order and duplicates are ignored. For example, with [A,B]
    ''' loaded, passing [B,A] changes nothing, and the old order stays on display. Any real change
    ''' replaces the list and shows the first marker.
    ''' </summary>
    Sub Assign(o As List(Of Object))
        Dim added = o.Except(_items).ToList
        Dim removed = _items.Except(o).ToList
        If Not added.Any AndAlso Not removed.Any Then Exit Sub
        _items = o
        ShowInfos(0)
    End Sub

    Public Sub New()
        ' Created before InitializeComponent so that Items is never Nothing, even before the first
        ' Assign.
        _items = New List(Of Object)

        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Builds the display entry for the marker at idx and binds it. Markers whose tag is neither an
    ''' appointment nor a custom record leave the current binding as it was.
    ''' </summary>
    Private Sub ShowInfos(idx As Integer)
        CurrentIDX = idx
        ' On an empty list the index is still recorded, but nothing is bound, so the previous
        ' DataContext stays.
        If Items.Count = 0 Then Exit Sub
        Dim o = Items(idx)
        Dim Tag = o.Attributes.Item("Tag")

        ' The appointment branch also requires the shown marker to be a custom element or a dot.
        ' Otherwise an appointment-tagged marker falls through to the empty Else.
        If Not Equals(Tag, Nothing) AndAlso TypeOf Tag.Value Is Appointment AndAlso (TypeOf o Is MapCustomElement Or TypeOf o Is MapDot) Then
            Dim app = CType(Tag.Value, Appointment)
            ' Every item must cast to MapItem. Each entry is built from the appointment at idx,
            ' and only entry idx is bound. The Short conversions throw OverflowException if the
            ' count exceeds 32767.
            Dim infos = Items.Select(Of MapItem)(Function(x) CType(x, MapItem)).Select(Function(a) New MyInfos(app.DoDate.ToString("dddd dd MMM"), app.Customer.LastName, app.Customer.FirstName, app.Customer.Address, app.Customer.Region.DESCRIPTION, app.Customer.HomePhone, app.Customer.WorkPhone, app.Customer.MobilePhone, app.Description, IIf(app.HasReceipt, NortaVan.Core.Resources.Images.DocumentImages.Receipt, Nothing), IIf(app.HasDelivery, NortaVan.Core.Resources.Images.DocumentImages.Delivery, Nothing), Nothing, app.Start.ToString("HH:mm"), app.Finish.ToString("HH:mm"), CType(idx + 1, Short), CType(Items.Count, Short), app.Sort))

            ' Clearing DataContext before assigning the new entry forces the popup to rebind even
            ' when the values look the same.
            Me.DataContext = Nothing
            Me.DataContext = infos(idx)
            Me.UpdateLayout()
        ElseIf Not Equals(Tag, Nothing) AndAlso TypeOf Tag.Value Is CustomData Then
            Dim cd = CType(Tag.Value, CustomData)
            ' This branch casts every item to MapDot and reads each dot's Tag property rather than
            ' its "Tag" attribute. Current and Total are converted implicitly to Short.
            Dim infos = Items.Select(Of MapDot)(Function(x) CType(x, MapDot)).Select(Function(a) New MyInfos With {.LastName = CType(a.Tag, CustomData).Title,
                         .FirstName = Nothing,
                         .Address = CType(a.Tag, CustomData).Address,
                         .Region = CType(a.Tag, CustomData).Region,
                         .HomePhone = CType(a.Tag, CustomData).HomePhone,
                         .WorkPhone = CType(a.Tag, CustomData).WorkPhone,
                         .MobilePhone = CType(a.Tag, CustomData).MobilePhone,
                         .Remarks = Nothing,
                         .Receipt = Nothing,
                         .Delivery = Nothing,
                         .Starts = "Τεμάχια : ",
                         .Finish = CType(a.Tag, CustomData).Items,
                         .Current = idx + 1,
                         .Total = Items.Count,
                         .Sort = CType(a.Tag, CustomData).Sort
                             })

            Me.DataContext = Nothing
            Me.DataContext = infos(idx)
            Me.UpdateLayout()
        Else

        End If

    End Sub

    Private Sub cPassEdit_EditValueChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub MakeCall(sender As Object, args As DevExpress.Utils.Html.DxHtmlElementMouseEventArgs)
    End Sub

    Private Sub uc_cpi_ElementMouseClick(sender As Object, e As DxHtmlElementMouseEventArgs) Handles Me.ElementMouseClick
        ' The marker is read before the element id is examined, so any click while the list is
        ' empty throws here.
        Dim o = CType(Items(CurrentIDX), MapItem)
        Select Case e.Element.Id
            Case "Button_Prev", "bPrev"
                If CurrentIDX > 0 Then
                    ShowInfos(CurrentIDX - 1)
                End If
            Case "Button_Next", "bNext"
                ' Next only moves while another index exists. For example, with 3 items it stops
                ' at index 2.
                If CurrentIDX + 1 <= Items.Count - 1 Then
                    ShowInfos(CurrentIDX + 1)
                End If

            Case "HomePhone", "WorkPhone", "MobilePhone"

                ' The phone number is taken from the rendered text of the clicked element's first
                ' child node.
                Dim txt As DxHtmlTextElement = CType(e.CurrentTarget.ChildNodes.Item(0), DxHtmlTextElement)
                Dim phone = CType(txt.ViewInfo, DevExpress.Utils.Html.ViewInfo.DxHtmlTextElementInfo).Text
                ' SetCurrent switches the customer and hides the popup. The marker o was already
                ' captured, so it stays usable after the Hidden handler clears the list.
                SetCurrent(o)
                If Not Equals(UiHelper.CallCenter, Nothing) Then
                    ' Dispatches on the runtime type name of the tag. Only an Appointment places a
                    ' call, passing its customer's OID with the number.
                    Select Case CType((o.Attributes.Item("Tag").Value), Object).GetType.Name
                        Case "Appointment"
                            Dim s = CType((o.Attributes.Item("Tag").Value), Appointment)
                            UiHelper.CallCenter.MakeCall(phone, s.Customer.OID)
                        Case "CustomData"
                    End Select
                    Me.Hide()
                End If

            Case "Button_Select"
                ' The first open form shows a wait cursor while the customer switch runs.
                Application.OpenForms(0).Cursor = Cursors.WaitCursor
                SetCurrent(o)
                Application.OpenForms(0).Cursor = Cursors.Default
            Case "Button_Plus"
                Dim app = CType(o.Attributes("Tag").Value, Appointment)
                ' Plus passes +1 to SetSort.
                SetSort(app, 1)


            Case "Button_Minus"
                Select Case CType(o.Attributes("Tag").Value, Object).GetType.Name
                    Case "Appointment"
                        Dim app = CType(o.Attributes("Tag").Value, Appointment)
                        SetSort(app, -1)
                    Case "CustomData"

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Renumbers an appointment within its route for that day and commits the change. Sign is +1 or
    ''' -1.
    ''' </summary>
    Private Sub SetSort(app As Appointment, Sign As Short)
        Dim CP = UiHelper.View.ActiveContentContainer
        Dim Target = CType(CP, CallCenter).Target
        Try
            Target.Cursor = Cursors.WaitCursor
            Dim cas = Target.AppSums
            ' Takes the first summary in the first group whose Day equals the appointment's date.
            ' If none matches, r is Nothing, and the next use throws into the Catch below.
            Dim r = CType(cas.Groups(0).Items.Where(Function(x) CType(x, AppSum).Day = app.DoDate).FirstOrDefault, AppSum)
            Dim Rou = app.Route
            ' Peers are that day's appointments on the same route, including the appointment
            ' itself.
            Dim QueryList As List(Of Appointment) = r.Apps.Where(Function(x) x.Route.OID = Rou.OID).ToList
            Dim Layer = Target.Map.AppointmentsLayer
            ' If no peer is numbered yet, the appointment becomes 1 whatever the Sign.
            If QueryList.Where(Function(x) x.Sort > 0).Count = 0 Then
                app.Sort = 1
            ElseIf QueryList.Where(Function(x) x.Sort > 0).Count > 0 AndAlso app.Sort = 0 Then
                ' An unnumbered appointment is appended after the highest number. For example, a
                ' max of 4 gives 5.
                app.Sort = CType(QueryList.Max(Function(x) x.Sort) + 1, Short)
            ElseIf QueryList.Where(Function(x) x.OID <> app.OID AndAlso x.Sort > 0).Count > 0 AndAlso app.Sort <> 0 Then
                Dim l = QueryList.Where(Function(x) x.OID <> app.OID AndAlso x.Sort > 0 AndAlso x.Sort < app.Sort).ToList
                Dim u = QueryList.Where(Function(x) x.OID <> app.OID AndAlso x.Sort > 0 AndAlso x.Sort > app.Sort).ToList
                Select Case Sign
                    Case 1
                        app.Sort += 1
                        For Each apx In l
                            apx.Sort -= 1
                        Next
                    Case -1
                        app.Sort -= 1
                        For Each apx In l
                            apx.Sort += 1
                        Next
                End Select
            End If
            With CType(app.Session, oUnitOfWork)
                ' Commits only when the unit of work has pending changes. It then reassigns the
                ' layer's data source to the day's appointments so the markers redraw.
                If .GetObjectsToSave.Count > 0 Then
                    .CommitChanges()
                    CType(Target.Map.AppointmentsLayer.Data, ListSourceDataAdapter).DataSource = r.Apps
                End If
            End With
        Catch ex As Exception
            ' The error is reported under a fixed caption. The cursor is reset both here and in
            ' Finally.
            Target.Cursor = Cursors.Default
            UiHelper.SendError("Δρομολόγηση", ex)
        Finally
            Target.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Makes the marker's customer the current customer of the call-center view and hides the
    ''' popup. The customer is set only when it differs from the current one.
    ''' </summary>
    Private Sub SetCurrent(mce As MapItem)
        Dim Tag = (mce.Attributes.Item("Tag").Value)
        If TypeOf Tag Is Appointment Then
            ' The tag is typed Object, so Tag.Customer is resolved late-bound. The customer is
            ' loaded by key in a new unit of work.
            Dim Customer = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(Of Customer)(Tag.Customer.OID)
            ' And binds tighter than OrElse, so the switch happens when no customer is current, or
            ' when the loaded customer exists and has a different OID.
            If Equals(CType(UiHelper.View.ActiveContentContainer, CallCenter).Target.CurrentCustomer, Nothing) OrElse Customer IsNot Nothing AndAlso CType(UiHelper.View.ActiveContentContainer, CallCenter).Target.CurrentCustomer.OID <> Customer.OID Then
                CType(UiHelper.View.ActiveContentContainer, CallCenter).Target.SetCurrentCustomer(Customer.OID, False, False)
            End If
            Me.Hide()
        ElseIf TypeOf Tag Is CustomData Then
            Dim s = CType(Tag, CustomData)

            ' The custom record keeps its OID as text, which is parsed into a Guid. Text that is
            ' not a GUID throws FormatException.
            Dim Customer = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(Of Customer)(New Guid(s.OID))
            If Equals(CType(UiHelper.View.ActiveContentContainer, CallCenter).Target.CurrentCustomer, Nothing) OrElse Customer IsNot Nothing AndAlso CType(UiHelper.View.ActiveContentContainer, CallCenter).Target.CurrentCustomer.OID <> Customer.OID Then
                CType(UiHelper.View.ActiveContentContainer, CallCenter).Target.SetCurrentCustomer(Customer.OID, False, False)
            End If
            Me.Hide()
        End If
    End Sub


    ''' <summary>
    ''' Empties the stored list and resets the index. After this, any non-empty list passed to
    ''' Assign counts as changed and is shown from the first marker.
    ''' </summary>
    Private Sub uc_cpi_Hidden(sender As Object, e As EventArgs) Handles Me.Hidden
        _items.Clear()
        CurrentIDX = 0
    End Sub
End Class

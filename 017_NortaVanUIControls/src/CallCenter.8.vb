' Handles barcode scans for the call-center page and keeps a refresh badge in step with
' appointment data. Each scan is classified by ScanHelper.CodeSource and routed. Customer item
' codes are checked against the current customer's receipts and then added to the page's basket.
' System, confirm and confirmation codes start invoice creation or follow the same path as the
' page's buttons. UI work from the scan handler is passed to the document control's thread through
' Invoke. A lazily created timer compares the page's appointments with those in the AppSums unit
' of work and shows or hides a badge on the refresh target.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

Partial Public Class CallCenter
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    ''' <summary>
    ''' Acts only while this page is the view's active content and only on CODE128 scans; other
    ''' symbologies have no effect. Every UI step below runs only when InvokeRequired is true, so a
    ''' call that already arrives on the UI thread can change the basket but shows no message and
    ''' refreshes nothing.
    ''' </summary>
    Public Sub CallCenter_Instance_DataReceived(sender As Object, e As Motorola.Snapi.EventArguments.BarcodeScanEventArgs)

        If UiHelper.View.ActiveContentContainer IsNot Me Then Return

        Select Case e.BarcodeType
            Case Motorola.Snapi.Constants.Enums.BarcodeType.CODE128

                Dim uc = DirectCast(Me.Document.Control, uc_CallCenter)

                Dim basket = uc.Basket
                Dim kind = ScanHelper.CodeSource(e.Data)

                Select Case kind
                    Case BarCodeSource.Customer
                        'ΠΕΛΑΤΗΣ
                        If CShort(e.Data.Substring(0, 4)) <> Today.Year Then Exit Select
                        Dim CustomerNum = CLng(e.Data.Substring(0, 12))
                        Dim uow = dbHelper.NewUnitOfWork
                        Dim CustID = DirectCast(DirectCast(Document.Control, uc_CallCenter).CurrentCustomer, GuidBase).OID
                        ' The scan is ignored when the basket already holds any entry whose
                        ' Customer equals the current customer's OID.
                        If basket.Where(Function(x) x.Customer = CustID).Count > 0 Then Exit Select

                        ' Gathers every Incoming linked to a Receipt whose ACCEPTER is the current
                        ' customer, using a fresh unit of work. ToList runs the query once, before
                        ' the scanned number is matched.
                        Dim rs = (From invo In uow.Query(Of Receipt)() Select CType(invo, Invoice)) _
                                    .Join(uow.Query(Of Incoming)(), Function(invo) CType(invo, Invoice).OID, Function(inco) inco.Receipt.OID, Function(invo, inco) New With {.invo = invo, .inco = inco}) _
                                    .Where(Function(x) x.invo.ACCEPTER.OID = CustID) _
                                    .Select(Function(x) x.inco).ToList

                        Dim test = rs.Where(Function(x) x.Carpet.OID = CustomerNum).FirstOrDefault

                        ' No matching incoming means the scanned item is not among this customer's
                        ' received items, so a warning is shown and nothing is added.
                        If Object.Equals(test, Nothing) Then
                            If Document.Control.InvokeRequired Then
                                Me.Document.Control.Invoke(DirectCast(Sub() UiHelper.ShowMessageBox("Αναζήτηση είδους", "Το είδος δεν ανήκει στον πελάτη", MessageBoxButtons.OK, MessageBoxIcon.Warning), MethodInvoker))
                            End If
                            Exit Select
                        End If

                        ' The entry is added to the basket before captions are reapplied, so
                        ' ApplyCaptions and the analysis flyout see the new item.
                        Dim newinfo = Data.PersistentObjects.dbHelper.GetXtraInfos(CustomerNum)
                        basket.Add(newinfo)
                        If Document.Control.InvokeRequired Then

                            Me.Document.Control.Invoke(
                                Sub()
                                    With DirectCast(Me.Document.Control, uc_CallCenter).FullInfos
                                        .ApplyCaptions()
                                    End With
                                    With DirectCast(Me.Document.Control, uc_CallCenter)
                                        ' The customer analysis flyout is re-filtered only while
                                        ' it is open, using the grid and view stored on its
                                        ' selected document.
                                        If fly_CustomerAnalysis.IsPopupOpen = True Then
                                            fly_CustomerAnalysis.ApplySelection(DirectCast(fly_CustomerAnalysis.dx_pg_Main.SelectedDocument.Control, DevExpress.XtraGrid.GridControl), CType(fly_CustomerAnalysis.dx_pg_Main.SelectedDocument.Tag, uc_CustomerAnalysis.View))
                                        End If
                                    End With
                                End Sub)

                        End If
                    Case BarCodeSource.Dispatch
                        'ΦΟΡΤΩΣΗ
                    Case BarCodeSource.Other
                        ' If the first twelve characters do not parse as a SystemCodes name or
                        ' value, TryParse leaves intCode at the enum's default value.
                        Dim intCode As SystemCodes
                        [Enum].TryParse(e.Data.Substring(0, 12), intCode)
                        Select Case intCode
                            Case SystemCodes.New_Receipt
                                If Document.Control.InvokeRequired Then
                                    Me.Document.Control.Invoke(
                                        Sub()
                                            Customer_Invoice("Receipt")
                                        End Sub)
                                End If

                            Case SystemCodes.NewOrder
                        End Select

                    Case BarCodeSource.CustomerConfirm

                        If Document.Control.InvokeRequired Then
                            Me.Document.Control.Invoke(DirectCast(AddressOf RefreshButton_Click, MethodInvoker))
                        End If

                    Case BarCodeSource.Collect
                        'Παραλαβή
                    Case BarCodeSource.Exchange
                    Case BarCodeSource.Confirmation
                        If Document.Control.InvokeRequired Then
                            Me.Document.Control.Invoke(DirectCast(AddressOf ConfirmButton_Click, MethodInvoker))
                        End If
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' A CustomerConfirm scan does what the page's Refresh button does.
    ''' </summary>
    Private Sub RefreshButton_Click()
        ' Passes a ButtonEventArgs for RefreshButton to the page's button handler, so the scan
        ' takes the same path as a click on that button.
        CallCenter_ButtonClick(Me, New DevExpress.XtraBars.Docking2010.ButtonEventArgs(RefreshButton))
    End Sub
    ''' <summary>
    ''' A Confirmation scan turns the scanned basket into a delivery for the current customer.
    ''' </summary>
    Private Sub ConfirmButton_Click()
        Customer_Invoice("Delivery")
    End Sub
#Region "Timer"

    ''' <summary>
    ''' Created on the first read of DataTimer, which also attaches timer_Tick; later reads return
    ''' the same instance.
    ''' </summary>
    Private WithEvents _timer As Timer
    Private ReadOnly Property DataTimer As Timer
        Get
            If Object.Equals(_timer, Nothing) Then
                ' RefreshEvery is in seconds and Interval is in milliseconds, so a setting of 30
                ' gives 30000. The interval is read only when the timer is created.
                _timer = New Timer With {.Interval = RefreshEvery * 1000}
                AddHandler _timer.Tick, AddressOf timer_Tick
            End If
            Return _timer
        End Get
    End Property


    Private ReadOnly Property RefreshEvery As Short
        Get
            Return dbHelper.Defaults.CurrentDevice.APPS_RefreshTime
        End Get
    End Property
    Private Sub timer_Tick(sender As Object, e As EventArgs)
        ' While data differs, shows the badge with no text and with the first image of the
        ' target's SVG collection; otherwise hides it. BeginUpdate and EndUpdate apply the changes
        ' as one batch.
        If Me.Changed Then
            With RefreshBadge
                .Properties.BeginUpdate()
                .TargetElement = Me.Target
                .Properties.PaintStyle = DevExpress.Utils.VisualEffects.BadgePaintStyle.Default
                .Properties.Location = Drawing.ContentAlignment.TopRight
                .Properties.Text = Nothing
                .Properties.ImageOptions.SvgImage = Me.Target.AppSums.SvgImageCollection(0)
                .Visible = True
                .Properties.EndUpdate()
            End With
        Else
            With RefreshBadge
                .Properties.BeginUpdate()
                .Visible = False
                .Properties.EndUpdate()
            End With
        End If
    End Sub
    Private ReadOnly Property Changed As Boolean
        Get
            ' True when any loaded appointment is modified, or when the stored and loaded OID sets
            ' differ in either direction. Or does not short-circuit, so both set comparisons query
            ' the unit of work on every call.
            Return Me.Appointments(False).Where(Function(x) x.IsChanged).Count <> 0 Or Added Or Removed
        End Get
    End Property
    Private ReadOnly Property IDS As IEnumerable(Of Guid)
        Get
            Return Me.Appointments(False).Select(Function(o) o.OID)
        End Get
    End Property
    Private ReadOnly Property RIDS As IEnumerable(Of Guid)
        Get
            ' Queries the OIDs of all Appointment objects through AppSums.uow each time it is
            ' enumerated.
            Return (From x In AppSums.uow.Query(Of Appointment)() Select x.OID)
        End Get
    End Property
    Private ReadOnly Property Added As Boolean
        Get
            ' Example: the page holds A and B and the unit of work holds B and C. Added is true
            ' because of C, and Removed is true because of A.
            Return RIDS.Except(IDS).Count <> 0
        End Get
    End Property
    Private ReadOnly Property Removed As Boolean
        Get
            Return IDS.Except(RIDS).Count <> 0
        End Get
    End Property
#End Region

    Public ReadOnly Property RefreshBadge As DevExpress.Utils.VisualEffects.Badge
        Get
            If Object.Equals(_RefreshBadge, Nothing) Then
                ' Built once. TargetElement starts as RefreshButton and is replaced by Me.Target
                ' inside the update block.
                _RefreshBadge = New DevExpress.Utils.VisualEffects.Badge With {.TargetElement = RefreshButton}

                With _RefreshBadge
                    .Properties.BeginUpdate()
                    .TargetElementRegion = DevExpress.Utils.VisualEffects.TargetElementRegion.Default
                    .TargetElement = Me.Target
                    .Properties.Text = "1"
                    .Properties.Location = Drawing.ContentAlignment.TopRight
                    ' The offset of (-24, 24) shifts the badge from its top-right anchor.
                    .Properties.Offset = New Drawing.Point(-24, 24)

                    .Visible = True
                    .Properties.EndUpdate()
                End With
                ' Registration with the target's AdornerUIManager happens only when the badge is
                ' first created, so repeated reads add no further elements.
                Target.AdornerUIManager.Elements.Add(_RefreshBadge)
            End If
            Return _RefreshBadge
        End Get
    End Property

End Class

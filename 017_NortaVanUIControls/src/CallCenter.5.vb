' Starts new records for the customer selected on the call-center page and opens them for editing,
' and also sets up the page's map. New invoices, payments, transfers, SMS messages and addresses
' are each built in a fresh unit of work from dbHelper, so nothing is committed until the editor
' that receives them saves. Most actions first read Target.CurrentCustomer and stop with a message
' box when it is missing. Editors are handed callbacks: RefreshRelated brings the "CallCenter"
' container back, and AfterSave refreshes the view from the saved row. A closing handler validates
' the SMS flyout before it may close, and the map gets query-driven layers and a lazily built
' fleet timer.
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Services
Imports NortaVan.UI.BaseObjects

Partial Public Class CallCenter
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    ''' <summary>
    ''' Closing handler for the SMS flyout: a Cancel result closes without checks, while any other
    ''' result must pass the phone, account and content checks in that order.
    ''' </summary>
    Private Sub SmsDialog_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

        If DirectCast(sender, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog).DialogResult = DialogResult.Cancel Then
            Exit Sub
        End If
        With DirectCast(sender, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog)
            With DirectCast(.FlyoutControl, oBaseRecordEditor)
                ' Pushes pending edits from the bound controls into the SmsMessage; without this
                ' the checks below could see values from before the last keystroke.
                .BindingContext(.Datasource).EndCurrentEdit()
            End With
            With DirectCast(DirectCast(.FlyoutControl, oBaseRecordEditor).Datasource, SmsMessage)
                If Equals(.Phone, Nothing) Then
                    ' Each failed check resets DialogResult to None and cancels the event, so the
                    ' flyout stays open for correction and only the first failing check's message
                    ' is shown.
                    DirectCast(sender, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog).DialogResult = DialogResult.None
                    e.Cancel = True
                    UiHelper.ShowMessageBox("Αποστολή SMS", "Δεν έχετε επιλέξει τηλέφωνο", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                If Equals(.Account, Nothing) Then
                    DirectCast(sender, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog).DialogResult = DialogResult.None
                    e.Cancel = True
                    UiHelper.ShowMessageBox("Αποστολή SMS", "Δεν έχετε επιλέξει λογαριασμό", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' An empty string counts as missing, the same as Nothing.
                If Equals(.Content, Nothing) OrElse .Content.Length = 0 Then
                    DirectCast(sender, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog).DialogResult = DialogResult.None
                    e.Cancel = True
                    UiHelper.ShowMessageBox("Αποστολή SMS", "Το μήνυμα είναι κενό", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            End With
        End With

    End Sub

    Public Sub Customer_Invoice(Tag As String)

        ' Without a selected customer, no unit of work or record is created.
        If Equals(Target.CurrentCustomer, Nothing) Then
            UiHelper.ShowMessageBox("Καταχώρηση παραστατικού", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        With dbHelper.NewUnitOfWork
            Dim iEditor As DevExpress.Xpo.XPBaseObject = Nothing
            ' Loads the customer into the new unit of work so that every record created below
            ' shares its session and can reference it.
            Dim iCustomer = .GetObjectByKey(Of Customer)(Target.CurrentCustomer.OID)
            ' Reloads from the database, so the discount, tax status and price list copied below
            ' are current values.
            iCustomer.Reload()

            Select Case Tag
                Case "Receipt"
                    Dim iReceipt = New Receipt(iCustomer.Session)
                    With iReceipt
                        .ACCEPTER = iCustomer
                        .PUBLISHED = Date.Today
                        .Discount = iCustomer.Discount
                        .AgreedDate = Date.Today.AddDays(dbHelper.Defaults.CurrentDevice.DaysCount)
                        ' IIf evaluates both arguments, so the default price list is looked up
                        ' even when the customer has one.
                        .Pricelist = IIf(Equals(iCustomer.Pricelist, Nothing), dbHelper.Defaults.GetDefaultValue(.Session, "Pricelist"), iCustomer.Pricelist)
                        .ShipmentStartTime = DateTime.Now.AddMinutes(5)
                        .TaxStatus = iCustomer.TaxStatus
                    End With
                    iEditor = iReceipt

                Case "Delivery"
                    ' The basket items come from the page's uc_CallCenter control; each one
                    ' provides an OID and its task values.
                    Dim Basket = CType(Me.Document.Control, uc_CallCenter).Basket
                    If ((From s In Basket
                         Where s.State > Core.General.ItemStates.Arrived Or s.State = Core.General.ItemStates.NotImplemented).Count <> 0) Then
                        If UiHelper.ShowMessageBox("Ελεγχος κατάσταση ειδών", "Υπάρχουν στο καλάθι είδη με μη επιτρεπτές καταστάσεις . Θέλετε να συνεχίσετε ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                            Exit Sub
                        End If
                    End If

                    Dim iDelivery As New Delivery(iCustomer.Session)
                    With iDelivery
                        .ACCEPTER = iCustomer
                        .PUBLISHED = Date.Today
                        .DiscountRate = iCustomer.Discount
                        .TaxStatus = iCustomer.TaxStatus
                        .ShipmentStartTime = DateTime.Now.AddMinutes(5)
                    End With
                    iEditor = iDelivery
                    For Each iXtraInfo In Basket
                        ' Each carpet is fetched by OID into the delivery's session, so outgoings,
                        ' carpets and delivery belong to one unit of work.
                        Dim iCarpet = CType(iDelivery.Session.GetObjectByKey(GetType(Carpet), iXtraInfo.OID), Carpet)
                        Dim iCarpetInfos As New CarpetInfos(iCarpet)
                        Dim oOutgoing As New Outgoing(iDelivery.Session)
                        With oOutgoing
                            .Delivery = iDelivery
                            .Carpet = iCarpet
                            ' Example: cleaning 50, keeping 10, repairing 0 and task discount 5
                            ' give a gross value of 55.
                            .GrossValue = iXtraInfo.CleaningValue + iXtraInfo.KeepingValue + iXtraInfo.RepairingValue - iXtraInfo.TasksDiscount
                            .Discount = iXtraInfo.FinalDiscount
                            ' A gross value of zero or less would make the rate a division by
                            ' zero, so the rate is set to 0 instead. With gross 55 and discount 11
                            ' the rate is 20.00 and the net value is 44.
                            If .GrossValue > 0D Then
                                .DiscountRate = Math.Round((.Discount / .GrossValue) * 100, 2)
                            Else
                                .DiscountRate = 0
                            End If
                            .NetValue = .GrossValue - .Discount
                            .Advance = iCarpetInfos.Advance
                        End With
                        CType(iDelivery, Delivery).Outgoings.Add(oOutgoing)
                    Next

                    With CType(iDelivery, Delivery)
                        ' The delivery's gross amount is the sum of the outgoings' net values, so
                        ' item discounts are applied before the customer's discount.
                        .GrossAmount = .Outgoings.Select(Function(out) out.NetValue).Sum
                        .DiscountRate = (CType(iDelivery, Delivery).ACCEPTER.Discount)
                        ' The rate is rounded to two decimals as a fraction before it is applied.
                        ' A rate of 10 gives 0.10, so a gross amount of 44 yields a discount of
                        ' 4.40 and a net amount of 39.60.
                        .Discount = Math.Round((.GrossAmount * Math.Round(.DiscountRate / 100, 2)), 2)
                        .NetAmount = .GrossAmount - .Discount
                        .PreTaxAmount = .NetAmount + .OtherCharges
                        ' The Vat result is used as a multiplier. With no other charges and a
                        ' factor of 0.24, 39.60 gives 9.504, which rounds to a tax of 9.50 and a
                        ' payable amount of 49.10.
                        .Tax = Math.Round(.PreTaxAmount * dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
                        .PayableAmount = .PreTaxAmount + .Tax
                        ' Advances already taken on the carpets are subtracted. Advances totalling
                        ' 20 leave a total of 29.10, and the payment below is created for that
                        ' value.
                        .Deposit = .Outgoings.Select(Function(out) out.Advance).Sum
                        .Total = .PayableAmount - .Deposit

                        Dim oPayment As New iPayment(CType(iDelivery, Delivery).Session)
                        With oPayment
                            .Invoice = iDelivery
                            ' The payment method is the first PaymentMethod whose MyDataCode
                            ' equals 5; when none exists, Method stays Nothing.
                            .Method = CType(iDelivery, Delivery).Session.
                                                        Query(Of PaymentMethod).
                                                            Where(Function(x) x.MyDataCode = 5).
                                                                FirstOrDefault()
                            .Account = .Session.GetObjectByKey(Of BankAccount)(Guid.Empty)
                            .Value = iDelivery.Total
                        End With
                        .iPayments.Add(oPayment)
                    End With
                Case "Sale"
                    Dim iSale As New Sale(iCustomer.Session)
                    With iSale
                        .ACCEPTER = iCustomer
                        .PUBLISHED = Date.Today
                        .DiscountRate = iCustomer.Discount
                        .TaxStatus = iCustomer.TaxStatus
                        .ShipmentStartTime = DateTime.Now.AddMinutes(5)
                    End With
                    iEditor = iSale
                Case "InterTrans"
                    Dim iInterTrans As New InterTrans(iCustomer.Session)
                    With iInterTrans
                        .Source = .Session.GetObjectByKey(Of Warehouse)(Guid.Empty)
                        .Target = .Session.GetObjectByKey(Of Warehouse)(Guid.Empty)
                        .PUBLISHED = Date.Today
                        .ShippingMethod = .Session.GetObjectByKey(Of ShippingMethod)(Guid.Empty)
                        .ShippingPurpose = .Session.GetObjectByKey(Of ShippingPurpose)(Guid.Empty)
                    End With
                    iEditor = iInterTrans
                Case "Payment"
                    Dim iPayment As New Payment(iCustomer.Session)
                    With iPayment
                        .ACCEPTER = iCustomer
                        .PUBLISHED = Date.Today
                    End With
                    iEditor = iPayment
            End Select
            ' Devices flagged UseAsPOS get the items wizard as the active container; other devices
            ' open the record in the regular editor, which calls RefreshRelated afterwards.
            If dbHelper.Defaults.CurrentDevice.UseAsPOS Then
                Dim oMethod As New ItemsWizard With {.Caption = "NortaVan 2025", .Subtitle = "Είδη δελτίου"}
                oMethod.Parent = UiHelper.View.ActiveContentContainer
                oMethod.Assign(iEditor)
                UiHelper.View.ActivateContainer(oMethod)
            Else
                UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, iEditor, AddressOf RefreshRelated, Nothing, False, False)
            End If
        End With

    End Sub
    ''' <summary>
    ''' Editor callback that returns to the call-center container; the row itself is not used.
    ''' </summary>
    Public Sub RefreshRelated(ByRef Row As Object)
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("CallCenter"))
    End Sub
    ''' <summary>
    ''' Editor callback of the SMS and address editors: the customer of the saved row becomes the current one.
    ''' </summary>
    Private Sub AfterSave(ByRef Row As Object)
        UpdateView(CType(Row, DevExpress.Xpo.XPCustomObject))
    End Sub
    Private ReadOnly Property HasMobilePhones As Boolean
        Get
            If Equals(Target.CurrentCustomer, Nothing) Then Return False
            ' All six phone fields of the current customer are checked.
            Dim iPhones As String() = {Target.CurrentCustomer.HomePhone, Target.CurrentCustomer.WorkPhone, Target.CurrentCustomer.MobilePhone, Target.CurrentCustomer.OtherPhone, Target.CurrentCustomer.ExtraPhone1, Target.CurrentCustomer.ExtraPhone2}
            ' True when at least one non-empty number starts with "69", "+3069" or "3069".
            Return iPhones.Where(Function(p) Not String.IsNullOrEmpty(p) AndAlso ((p.StartsWith("69") OrElse p.StartsWith("+3069")) OrElse p.StartsWith("3069"))).Count > 0
        End Get
    End Property

    Public Sub Customer_Sms()

        ' The editor opens only when a customer is selected and one of the phone fields passes the
        ' HasMobilePhones prefix check; otherwise the else branch explains which check failed.
        If Not Equals(Target.CurrentCustomer, Nothing) AndAlso HasMobilePhones Then

            ' The first account listed by SmsClient.Helper.Accounts is used; with no accounts, no
            ' message is created.
            Dim iAvailableAccount = (From a In SmsClient.Helper.Accounts
                                    Select a).FirstOrDefault

            If Equals(iAvailableAccount, Nothing) Then
                UiHelper.ShowMessageBox("Νέο sms", "Δεν υπάρχει διαθέσιμος λογαριασμός αποστολής μηνυμάτων", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Sub
            End If
            ' The message gets its own new unit of work, so the customer and account are reloaded
            ' into that session by key.
            Dim iSms As New SmsMessage(dbHelper.NewUnitOfWork)
            With iSms
                .Customer = .Session.GetObjectByKey(Of Customer)(Target.CurrentCustomer.OID)
                .Campain = .Session.GetObjectByKey(Of Campain)(Guid.Empty)
                .Account = .Session.GetObjectByKey(Of SmsAccount)(iAvailableAccount.Account.OID)
                ' The sender depends on the account and is resolved from the campaign and customer
                ' just set.
                .Sender = iAvailableAccount.GetSender(.Campain, .Customer)
            End With
            UiHelper.Editors.ShowEditor(Me, iSms, AddressOf AfterSave, Nothing, False, True, False, True)
        Else
            ' Checks run in this order: no customer, then a customer with an empty OID, then no
            ' mobile numbers.
            If Equals(Target.CurrentCustomer, Nothing) Then
                UiHelper.ShowMessageBox("Αποστολή SMS", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If Equals(Target.CurrentCustomer.OID, Guid.Empty) Then
                UiHelper.ShowMessageBox("Αποστολή SMS", "Η εγγραφή δεν επιτρέπεται να μεταβληθεί", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If Not HasMobilePhones Then
                UiHelper.ShowMessageBox("Αποστολή SMS", "Δεν υπάρχουν καταχωρημένα κινητά τηλέφωνα", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        End If


    End Sub

    Public Sub Customer_Geocode()
        ' The popup's first child control is used as the geocoding control, and it receives the
        ' customer from ContactDetails rather than Target.
        Dim oCtl As uc_Geocode = Fly_Geocode.Controls(0)
        oCtl.Row = ContactDetails.Customer
        Fly_Geocode.ShowPopup()
    End Sub

    Public Sub Customer_Address()
        ' The navigation bar is hidden before the customer check, so it is hidden even when no
        ' customer is selected.
        UiHelper.Navigation.HideNavigationBar()

        If Not Equals(Target.CurrentCustomer, Nothing) Then
            With dbHelper.NewUnitOfWork
                Dim iCustomer = .GetObjectByKey(Of Customer)(Target.CurrentCustomer.OID)
                ' The address is created in the customer's session and linked to that customer;
                ' saving it triggers AfterSave.
                Dim iAddress As New NortaVan.Data.PersistentObjects.Model.Address(iCustomer.Session)
                iAddress.Customer = iCustomer
                UiHelper.Editors.ShowEditor(Me, iAddress, AddressOf AfterSave, Nothing, True, False, True, False)
            End With
        Else
            If Equals(Target.CurrentCustomer, Nothing) Then
                UiHelper.ShowMessageBox("Νέα διεύθυνση", "Δεν έχετε επιλέξει πελάτη", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Sub
            End If
            If Equals(Target.CurrentCustomer.OID, Guid.Empty) Then
                UiHelper.ShowMessageBox("Νέα διεύθυνση", "Η εγγραφή δεν επιτρέπεται να μεταβληθεί", MessageBoxButtons.OK, MessageBoxIcon.None)
                Exit Sub
            End If
        End If
    End Sub

    Public Sub InitLayers()

        Try
            ' Only queries whose QueryTarget equals 3 become map layers.
            Dim Queries As List(Of Query) = (From q In (New DevExpress.Xpo.XPQuery(Of Query)(dbHelper.NewUnitOfWork))
                            Where q.QueryTarget = 3
                            Select q).
                                ToList


            For Each iQuery In Queries
                ' Each query layer gets the number 110 plus its position plus one, so the first
                ' gets 111, and it uses the image index returned when its icon is added to
                ' Map.images.
                Map.Layers.Add(New QueryLayer(iQuery, 110 + Queries.IndexOf(iQuery) + 1, Map.images.Images.Add(iQuery.ICON)))
            Next

            ' The fixed truck, plan, region and fleet layers are appended after all query layers.
            Map.Layers.AddRange(New DevExpress.XtraMap.LayerBase() {TrucksLayer, PlansLayer, RegionsLayer, FleetLayer})
        Catch ex As Exception
            ' Any failure is reported through SendError, and layers added before the failure stay
            ' on the map.
            UiHelper.SendError("Ρύθμιση φόρμας", ex)
        End Try

    End Sub


    ''' <summary>
    ''' The timer is created on first access, and its Tick handler is attached only then, so
    ''' repeated reads never add the handler twice; reading the property does not start the timer.
    ''' </summary>
    Private ReadOnly Property fleet_timer As Timer
        Get
            If Equals(_fleet_timer, Nothing) Then
                _fleet_timer = New Timer With {
                    .Interval = dbHelper.Defaults.CurrentDevice.GIS_Truck_Interval * 1000
                }
                AddHandler _fleet_timer.Tick, AddressOf fleet_timer_Tick
            End If
            Return _fleet_timer
        End Get
    End Property


End Class

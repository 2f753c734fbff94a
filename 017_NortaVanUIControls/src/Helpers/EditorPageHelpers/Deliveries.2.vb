' Builds new Delivery documents from the one currently held in Datasource, and supplies a toolbar
' button for the editor page. Copy is the base step: it creates a Delivery in uow, copies header
' fields and stored amounts across, and recreates every outgoing line, payment and extra charge as
' a new child object. TransTo and CreateReversal each call Copy first, then link the result to the
' source through Parent and replace its TYPE. MatchButton is built on first access and cached in
' _MatchButton.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Namespace Helpers.EditorPageHelpers

    Partial Public Class Deliveries
        Inherits EditorPageHelper

#Region "Translation"

        ''' <summary>
        ''' Amounts are copied as stored, not recalculated, so the copy totals match the source
        ''' exactly. Child collections are rebuilt with new objects rather than shared with the
        ''' source.
        ''' </summary>
        Public Function Copy() As Delivery
            With Datasource
                Dim d As New Delivery(uow)

                With d
                    .TYPE = Datasource.TYPE
                    .SERIE = Datasource.SERIE
                    .DeliveryAddress = Datasource.DeliveryAddress
                    .ShippingMethod = Datasource.ShippingMethod
                    .ShippingPurpose = Datasource.ShippingPurpose
                    .Truck = Datasource.Truck

                    ' The copy is dated today, not with the source's publish date.
                    .PUBLISHED = Date.Today
                    .ACCEPTER = Datasource.ACCEPTER

                    .TaxStatus = Datasource.TaxStatus

                    .GrossAmount = Datasource.GrossAmount
                    .DiscountRate = Datasource.DiscountRate
                    .Discount = Datasource.Discount
                    .NetAmount = Datasource.NetAmount
                    .PreTaxAmount = Datasource.PreTaxAmount
                    .Tax = Datasource.Tax
                    .PayableAmount = Datasource.PayableAmount
                    .Deposit = Datasource.Deposit
                    .Total = Datasource.Total

                    ' Each Carpet is fetched by its OID through uow, so the new line refers to an
                    ' object loaded in the same session as the new delivery. Every source line
                    ' must have a Carpet, or reading o.Carpet.OID fails.
                    For Each o As Outgoing In Datasource.Outgoings
                        Dim O1 As New Outgoing(uow)

                        With O1
                            .Carpet = DirectCast(uow.GetObjectByKey(GetType(Data.PersistentObjects.Model.Carpet), o.Carpet.OID), Data.PersistentObjects.Model.Carpet)
                            .Delivery = d
                            .Discount = o.Discount
                            .DiscountRate = o.DiscountRate
                            .GrossValue = o.GrossValue
                            .NetValue = o.NetValue
                            .TaxScale = o.TaxScale
                        End With
                        d.Outgoings.Add(O1)
                    Next
                    ' Payments are created in d.Session and point back to the copy through
                    ' Invoice. Method and Account are looked up by OID the same way Carpet is, so
                    ' each must be set on the source payment. SessionID is carried over unchanged.
                    For Each iP As iPayment In Datasource.iPayments
                        Dim iPay As New iPayment(d.Session)

                        With iPay
                            .Invoice = d
                            .Method = DirectCast(d.Session.GetObjectByKey(GetType(PaymentMethod), iP.Method.OID), PaymentMethod)
                            .Account = DirectCast(d.Session.GetObjectByKey(GetType(BankAccount), iP.Account.OID), BankAccount)
                            .Value = iP.Value
                            .Remarks = iP.Remarks
                            .SessionID = iP.SessionID
                        End With
                        d.iPayments.Add(iPay)
                    Next

                    ' Extra charges follow the same pattern, with Item resolved by OID in the
                    ' copy's session.
                    For Each e As ExtraCharge In Datasource.ExtraCharges
                        Dim eC As New ExtraCharge(d.Session)

                        With eC
                            .Invoice = d
                            .Item = DirectCast(d.Session.GetObjectByKey(GetType(Item), e.Item.OID), Item)
                            .Value = e.Value
                            .Remarks = e.Remarks
                        End With

                        d.ExtraCharges.Add(eC)
                    Next

                End With

                Return d
            End With

        End Function


        ''' <summary>
        ''' Conversion to another document type is a full copy whose Parent is the source and whose
        ''' TYPE is the given one.
        ''' </summary>
        Public Function TransTo(Type As DocumentType) As Delivery
            Dim d As Delivery = Copy()

            With Datasource
                With d
                    .Parent = Datasource
                    .TYPE = Type
                End With
            End With

            Return d
        End Function

        Public Function CreateReversal() As Delivery
            Dim oReversal = Copy()
            With Datasource
                With oReversal
                    .Parent = Datasource
                    ' The reversal's type comes from the source type's Reversal, read through the
                    ' Parent just assigned.
                    .TYPE = .Parent.TYPE.Reversal
                    ' The remark names the source's type code, number and publish date in short
                    ' date form.
                    .Remarks = String.Format("Ακυρώνει το {0} {1} {2}", Datasource.TYPE.CODE, Datasource.NUMBER, Datasource.PUBLISHED.Date.ToShortDateString)
                End With
            End With

            Return oReversal
        End Function

#End Region

#Region "Toolbar"

        Private ReadOnly Property MatchButton As WindowsUIButton
            Get
                ' The button is created only once, so the Click handler below is attached a single
                ' time.
                If Equals(_MatchButton, Nothing) Then
                    _MatchButton = New WindowsUIButton()

                    With _MatchButton
                        ' Both the caption and the image resources are keyed by the name of the
                        ' Buttons.Match value, which Tag also holds.
                        .Caption = Captions.Buttons.ResourceManager. _
                           GetString(Buttons.Match.ToString())
                        .Image = Images.ButtonImages.ResourceManager. _
                                GetObject(Buttons.Match.ToString())
                        .Tag = Buttons.Match
                        .ImageLocation = Docking2010.ImageLocation.BeforeText
                    End With

                    AddHandler _MatchButton.Click, AddressOf CheckOutButton_Click
                End If
                Return _MatchButton
            End Get
        End Property

#End Region

    End Class

End Namespace

' Prices a task for a carpet. Calculate sets the task's unit, quantity, unit price, safekeeping
' price and discount rate from a matching price entry. The price list comes from the constructor,
' the carpet's incoming receipt, the owner or a stored default, and it is cached along with the
' incoming document, the fallback customer and the add-price dialog. GetPrice queries the task's
' session for a Price matching list, season, category, quality, size, service and unit. When none
' exists it opens the AddPrice flyout, whose pre-filled Price lives in its own unit of work and is
' committed when the user confirms with OK. VAT-inclusive values are divided by one plus the VAT
' rate for the branch country, the owner's tax status and the receipt date.
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Core.General
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Public Class ServiceInfos

    ''' <summary>
    ''' The task being priced; its Session is the unit of work for every lookup and for the commit
    ''' in the Null branch of Calculate.
    ''' </summary>
    Private Task As Model.Task
    ''' <summary>
    ''' Holds the constructor's price list, or the one PriceList resolves on first use; once set, it
    ''' is not re-resolved.
    ''' </summary>
    Private _PriceList As Model.Pricelist
    Private _zeroOwner As Model.Customer
    Protected _CarpetDocument As Model.Incoming
    ''' <summary>
    ''' Declared WithEvents so _AddPrice_Closing is attached to whatever dialog the AddPrice
    ''' property creates.
    ''' </summary>
    Private WithEvents _AddPrice As FlyoutDialog

    Public Sub New(Task As Model.Task, Optional PriceList As Model.Pricelist = Nothing)
        Me.Task = Task
        _PriceList = PriceList
    End Sub

    Private ReadOnly Property uow As oUnitOfWork
        Get
            Return Task.Session
        End Get
    End Property

    ''' <summary>
    ''' Loads the Customer keyed by Guid.Empty once and caches it; CarpetOwner falls back to it when
    ''' the carpet has no incoming document.
    ''' </summary>
    Private ReadOnly Property ZeroOwner As Model.Customer
        Get
            If Object.Equals(_zeroOwner, Nothing) Then
                _zeroOwner = uow.GetObjectByKey(Of Model.Customer)(Guid.Empty)
            End If
            Return _zeroOwner
        End Get
    End Property

    ''' <summary>
    ''' Owner whose tax status feeds the VAT calculation: the accepter of the incoming receipt, or
    ''' ZeroOwner when no document exists.
    ''' </summary>
    Private ReadOnly Property CarpetOwner As Model.Customer
        Get
            If Not Object.Equals(CarpetDocument, Nothing) Then
                Return CarpetDocument.Receipt.ACCEPTER
            Else
                Return ZeroOwner
            End If
        End Get
    End Property

    ''' <summary>
    ''' Date passed to the VAT lookup: the incoming receipt's PUBLISHED date, or January 1 of the
    ''' carpet's season year when there is no incoming document (for example 1 Jan 2023 for Seazon
    ''' 2023).
    ''' </summary>
    Private ReadOnly Property CarpetDay As Date
        Get
            If Not Object.Equals(Me.Incoming(), Nothing) Then
                Return Me.Incoming.Receipt.PUBLISHED
            End If
            Return New Date(Task.Carpet.Seazon, 1, 1)
        End Get
    End Property

    ''' <summary>
    ''' Same query as Incoming(), but the first result is cached; a lookup that returns Nothing
    ''' leaves the cache empty, so it is queried again on the next access.
    ''' </summary>
    Private ReadOnly Property CarpetDocument() As Model.Incoming
        Get
            If Object.Equals(_CarpetDocument, Nothing) Then
                _CarpetDocument = (From o In New XPQuery(Of Model.Incoming)(uow) Where o.Carpet.OID = Task.Carpet.OID).FirstOrDefault
            End If
            Return _CarpetDocument
        End Get
    End Property

    ''' <summary>
    ''' Resolution order is constructor argument, then incoming receipt's price list, then the
    ''' owner's price list, then the stored "PriceList" default. Because CarpetOwner returns
    ''' ZeroOwner when there is no document, the default is reached only when that customer lookup
    ''' also yields Nothing.
    ''' </summary>
    Private ReadOnly Property PriceList As Model.Pricelist
        Get
            If Object.Equals(_PriceList, Nothing) Then
                If Not Object.Equals(Incoming(), Nothing) Then
                    _PriceList = Incoming.Receipt.Pricelist
                ElseIf Not Object.Equals(CarpetOwner, Nothing) Then
                    _PriceList = CarpetOwner.Pricelist
                Else
                    _PriceList = Controler.dbHelper.Defaults.GetDefaultValue(uow, "PriceList")
                End If
            End If
            Return _PriceList
        End Get
    End Property

    ''' <summary>
    ''' An explicit PriceList argument overrides the resolved one. The query key mirrors the fields
    ''' AddPrice pre-fills, so a price entered through the dialog matches the same search next time.
    ''' On Cancel, or any other dialog result, Nothing is returned.
    ''' </summary>
    Private Function GetPrice(Optional ByVal PriceList As Model.Pricelist = Nothing) As Model.Price
        Dim Price As Model.Price = Nothing
        Dim q As Model.Pricelist = Nothing
        If Not Object.Equals(PriceList, Nothing) Then
            q = PriceList
        Else
            q = Me.PriceList
        End If
        Dim session As oUnitOfWork = Task.Session

        ' For category, quality and size, the criterion is the task's value only when the service,
        ' quality or category says it affects price; otherwise it is Guid.Empty. The unit comes
        ' from GetUnit, so a task with no unit is matched against the category's main service
        ' unit.
        Price = (From p In session.Query(Of Model.Price)() _
                 Where p.Pricelist.OID = q.OID _
                 AndAlso p.Year = Task.Carpet.Seazon _
                 AndAlso p.Categorie.OID = IIf(Task.Service.RequiresCategory, Task.Carpet.Categorie.OID, Guid.Empty) _
                 AndAlso p.Quality.OID = IIf(Task.Carpet.Quality.AffectsPrice, Task.Carpet.Quality.OID, Guid.Empty) _
                 AndAlso p.Size.OID = IIf(Task.Carpet.Categorie.PricePerSize, Task.Carpet.Size.OID, Guid.Empty) _
                 AndAlso p.Service.OID = Task.Service.OID _
                 AndAlso p.Unit = GetUnit() _
                 AndAlso p.Currency = 0).FirstOrDefault

        If Object.Equals(Price, Nothing) Then
            Select Case AddPrice.ShowDialog
                Case DialogResult.OK
                    ' On OK, any text editor still in edit mode in the focused layout item is
                    ' validated first. This makes the value being typed reach the editor before
                    ' the binding is flushed; without it, the last keystrokes would not be saved.
                    Dim dss = CType(AddPrice.FlyoutControl, oRecordEditor).Datasource
                    Dim tw As oRecordEditor = AddPrice.FlyoutControl
                    Dim FocusedControl As Component = tw.LayoutControl.FocusHelper.SelectedComponent
                    If Not Object.Equals(FocusedControl, Nothing) AndAlso TypeOf FocusedControl Is LayoutControlItem Then
                        With CType(FocusedControl, LayoutControlItem)
                            If TypeOf .Control Is oTextEdit Then
                                If CType(.Control, oTextEdit).IsEditorActive Then
                                    CType(.Control, oTextEdit).DoValidate()
                                End If
                            End If
                        End With
                    End If
                    ' Pushes pending binding values into the Price object before its separate unit
                    ' of work is committed, so the returned Price is persisted with what the user
                    ' entered.
                    tw.BindingContext(dss).EndCurrentEdit()
                    Dim ss As Model.Price = tw.Datasource
                    CType(ss.Session, oUnitOfWork).CommitChanges()
                    Price = ss
                Case DialogResult.Cancel
                    Price = Nothing
            End Select
        End If

        Return Price
    End Function

    ''' <summary>
    ''' Flushes pending edits into the dialog's Price on every close, including Cancel; nothing is
    ''' committed here.
    ''' </summary>
    Private Sub _AddPrice_Closing(sender As Object, e As CancelEventArgs) Handles _AddPrice.Closing
        Dim dss As Model.Price = CType(AddPrice.FlyoutControl, oRecordEditor).Datasource
        CType(AddPrice.FlyoutControl, oRecordEditor).BindingContext(dss).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Null-safe reader: returns Units.None when no price was found, so callers can compare without
    ''' checking for Nothing.
    ''' </summary>
    Private Function Unit(Price As Model.Price) As Units
        If Not Object.Equals(Price, Nothing) Then
            Return Price.Unit
        Else
            Return Units.None
        End If
    End Function

    ''' <summary>
    ''' Same null-safe pattern as Unit, reading the safekeeping unit.
    ''' </summary>
    Private Function KeepingUnit(Price As Model.Price) As Units
        If Not Object.Equals(Price, Nothing) Then
            Return Price.KeepingUnit
        Else
            Return Units.None
        End If
    End Function

    ''' <summary>
    ''' Returns Task.AgreedValue when it is nonzero, otherwise 0. The False branch still calls
    ''' GetPrice, which can open the add-price dialog when no price matches.
    ''' </summary>
    Private Function GetTaskValue() As Decimal
        Dim Value As Decimal = 0
        Select Case Task.AgreedValue <> 0
            Case True
                Value = Task.AgreedValue
            Case False
                Dim Price = GetPrice()
        End Select
        Return Value
    End Function

    ''' <summary>
    ''' Returns Task.AgreedPrice when it is nonzero, otherwise 0.
    ''' </summary>
    Private Function GetTaskPrice() As Decimal
        Dim Price As Decimal = 0
        Select Case Task.AgreedPrice <> 0
            Case True
                Price = Task.AgreedPrice
            Case False
        End Select
        Return Price
    End Function

    ''' <summary>
    ''' Uncached lookup of the incoming document that holds the task's carpet; CarpetDay and
    ''' PriceList use it, while CarpetDocument caches the same query.
    ''' </summary>
    Private Function Incoming() As Model.Incoming
        Return (From i In New XPQuery(Of Model.Incoming)(Task.Session) _
                Where i.Carpet.OID = Task.Carpet.OID _
                Select i).FirstOrDefault
    End Function

    ''' <summary>
    ''' The task's own unit, or the category's MainServiceUnit when the task has none; this is the
    ''' unit GetPrice requires a price entry to have.
    ''' </summary>
    Private Function GetUnit() As Units
        Dim Unit As Units = Units.None
        Select Case Task.Unit = Units.None
            Case True
                Return Task.Carpet.Categorie.MainServiceUnit
            Case False
                Return Task.Unit
        End Select
        Return Unit
    End Function

    ''' <summary>
    ''' Entry point. Update chooses between a full recompute (All), filling only missing values for
    ''' carpet services (Null), and unit normalization alone (None). SaveRecord commits the task's
    ''' session only in the Null branch. KeepUnit stops a carpet service's unit from being reset to
    ''' the category's main unit. Any exception inside the pricing blocks is replaced by
    ''' TaskCalculationExeption, and the original exception is not attached.
    ''' </summary>
    Public Sub Calculate(SaveRecord As Boolean, Optional ByVal Update As UpdateOption = UpdateOption.All, Optional PriceList As Model.Pricelist = Nothing, Optional KeepUnit As Boolean = False)
        ' No service, or a service whose OID equals this fixed GUID, leaves the task untouched.
        Select Case Object.Equals(Task.Service, Nothing) OrElse Object.Equals(Task.Service.OID, New Guid("99999999-9999-9999-9999-999999999999"))
            Case True
                Exit Sub
        End Select
        ' A service keyed by Guid.Empty clears the task: it becomes one of a kind with zero
        ' quantity and zero prices.
        Select Case Object.Equals(Task.Service.OID, Guid.Empty)
            Case True
                With Task
                    .Unit = Units.OneOfAKind
                    .Quantity = 0
                    .Price = 0
                    .PriceSK = 0
                End With
            Case False
                ' Normalizes the unit first. A task with no unit takes the category's main service
                ' unit, and returns without pricing if the category has none. Without KeepUnit, a
                ' carpet service whose unit differs from the category's main unit is forced back
                ' to that main unit.
                Select Case Task.Unit
                    Case Units.None
                        Select Case Task.Carpet.Categorie.MainServiceUnit = Units.None
                            Case True
                                Return
                            Case False
                                Task.Unit = Task.Carpet.Categorie.MainServiceUnit
                        End Select
                    Case Else
                        Select Case KeepUnit
                            Case False
                                Select Case Task.Unit <> Units.None AndAlso Task.Carpet.Categorie.MainServiceUnit <> Task.Unit AndAlso Task.Service.ServiceType = ServiceTypes.Carpet
                                    Case True
                                        Task.Unit = Task.Carpet.Categorie.MainServiceUnit
                                End Select
                        End Select
                End Select

                Select Case Update
                    Case UpdateOption.All 'Update Quantity & Price
                        ' Carpet services cannot be priced without a category or a unit, so the
                        ' full update stops here.
                        Select Case Task.Service.ServiceType = ServiceTypes.Carpet AndAlso (Task.Carpet.Categorie.OID = Guid.Empty OrElse Task.Unit = Units.None)
                            Case True
                                Exit Sub
                        End Select
                        Dim Price = GetPrice(PriceList)
                        ' No matching price, including a cancelled add-price dialog, or a price
                        ' with no unit, leaves quantity and price unchanged.
                        Select Case Object.Equals(Price, Nothing) OrElse Price.Unit = Units.None
                            Case True
                                Exit Sub
                        End Select
                        Select Case Object.Equals(Price, Nothing)
                            Case False
                                With Me.Task
                                    Try
                                        ' Aligns the task's unit and safekeeping unit with the
                                        ' price entry found. If an explicit PriceList has no entry
                                        ' in the task's unit, the dialog price's unit wins here.
                                        Select Case .Unit
                                            Case Units.None
                                                .Unit = Me.Unit(Price)
                                            Case Else
                                                Select Case .Unit = Price.Unit
                                                    Case False
                                                        .Unit = Price.Unit
                                                End Select
                                        End Select
                                        Select Case .UnitSK
                                            Case Units.None
                                                .UnitSK = Me.KeepingUnit(Price)
                                            Case Else
                                                Select Case .UnitSK = Price.KeepingUnit
                                                    Case False
                                                        .UnitSK = Price.KeepingUnit
                                                End Select
                                        End Select
                                        ' Measured units (length, volume, area, one of a kind) are
                                        ' always recomputed from the carpet. Other units, such as
                                        ' Times, are recomputed for carpet services, but for other
                                        ' services only when the quantity is still zero, so a
                                        ' count the user typed is kept.
                                        Select Case .Unit
                                            Case Units.Length, Units.Volume, Units.Area, Units.OneOfAKind
                                                .Quantity = Quantity(Price)
                                            Case Else
                                                Select Case .Service.ServiceType = ServiceTypes.Carpet
                                                    Case True
                                                        .Quantity = Quantity(Price)
                                                    Case False
                                                        Select Case .Quantity = 0
                                                            Case True
                                                                .Quantity = Quantity(Price)
                                                        End Select
                                                End Select
                                        End Select
                                        ' Same rule for the safekeeping quantity, driven by the
                                        ' safekeeping unit and QuantitySK.
                                        Select Case .UnitSK
                                            Case Units.Length, Units.Volume, Units.Area, Units.OneOfAKind
                                                .QuantitySK = KeepingQuantity(Price)
                                            Case Else
                                                Select Case .Service.ServiceType = ServiceTypes.Carpet
                                                    Case True
                                                        .QuantitySK = KeepingQuantity(Price)
                                                    Case False
                                                        Select Case .QuantitySK = 0
                                                            Case True
                                                                .QuantitySK = KeepingQuantity(Price)
                                                        End Select
                                                End Select
                                        End Select
                                        ' An agreed unit price wins. Exit Select leaves the Select
                                        ' on the price-null check, so the price-list computation
                                        ' and the DiscountRate update below are skipped.
                                        If .AgreedPrice > 0 Then
                                            .Price = .AgreedPrice
                                            Exit Select
                                        End If
                                        ' An agreed total is spread over the quantity, for example
                                        ' 100 / 3 = 33.33. A zero quantity raises inside the Try
                                        ' and surfaces as TaskCalculationExeption.
                                        If .AgreedValue > 0 Then
                                            .Price = Math.Round(.AgreedValue / .Quantity, 2)
                                            Exit Select
                                        End If
                                        ' The price is recomputed when the task has no price yet,
                                        ' or when the price entry carries a nonzero value; a
                                        ' manual price survives only against a zero-value entry.
                                        Select Case .Price = 0 OrElse Price.Value <> 0
                                            Case True
                                                Dim Keeping As Decimal = 0
                                                ' Safekeeping is charged only for carpets flagged
                                                ' SafeKeeping. A VAT-inclusive keeping value is
                                                ' reduced to its net amount, for example 12.40 /
                                                ' 1.24 = 10.00 at a rate of 0.24.
                                                Select Case .Carpet.SafeKeeping
                                                    Case True
                                                        Select Case Price.IncludeVat
                                                            Case False
                                                                Keeping = Price.KeepingValue
                                                            Case True
                                                                Keeping = Math.Round(Price.KeepingValue / (1 + Controler.dbHelper.Vat(Controler.dbHelper.Defaults.CurrentBranch.City.Country, CarpetOwner.TaxStatus, CarpetDay)), 2)
                                                        End Select
                                                End Select

                                                ' Minimum charge. When quantity times unit value
                                                ' falls below MinCharge, the unit price is raised so
                                                ' the total equals the minimum. For example, 2 m² at
                                                ' 5.00 against MinCharge 15 gives 15 / 2 = 7.50;
                                                ' VAT-inclusive at 0.24, it gives round(15 / 1.24) =
                                                ' 12.10, then 12.10 / 2 = 6.05. The Quantity > 0
                                                ' test keeps the division defined. In this branch
                                                ' PriceSK is not touched.
                                                Select Case .Quantity > 0 AndAlso .Quantity * Price.Value < Price.MinCharge
                                                    Case True
                                                        Select Case Price.IncludeVat
                                                            Case False
                                                                .Price = Math.Round(Price.MinCharge / .Quantity, 2)
                                                            Case True
                                                                .Price = Math.Round((Math.Round(Price.MinCharge / (1 + Controler.dbHelper.Vat(Controler.dbHelper.Defaults.CurrentBranch.City.Country, CarpetOwner.TaxStatus, CarpetDay)), 2)) / .Quantity, 2)
                                                        End Select
                                                    Case False
                                                        ' Company setting: either the keeping value is
                                                        ' folded into the unit price and PriceSK is zeroed,
                                                        ' or it is kept apart in PriceSK, with Price holding
                                                        ' only the (net) service value.
                                                        Select Case Controler.dbHelper.Defaults.CurrentBranch.Company.SafekeepingSeparate
                                                            Case False
                                                                Select Case Price.IncludeVat
                                                                    Case False
                                                                        .Price = Price.Value + Keeping
                                                                        .PriceSK = 0
                                                                    Case True
                                                                        .Price = Math.Round(Price.Value / (1 + Controler.dbHelper.Vat(Controler.dbHelper.Defaults.CurrentBranch.City.Country, CarpetOwner.TaxStatus, CarpetDay)), 2) + Keeping
                                                                        .PriceSK = 0
                                                                End Select
                                                            Case True
                                                                Select Case Price.IncludeVat
                                                                    Case False
                                                                        .Price = Price.Value
                                                                        .PriceSK = Keeping
                                                                    Case True
                                                                        .Price = Math.Round(Price.Value / (1 + Controler.dbHelper.Vat(Controler.dbHelper.Defaults.CurrentBranch.City.Country, CarpetOwner.TaxStatus, CarpetDay)), 2)
                                                                        .PriceSK = Keeping
                                                                End Select
                                                        End Select
                                                End Select
                                        End Select
                                        ' The discount is refreshed after every recomputed price,
                                        ' but not after the agreed-price exits above.
                                        .DiscountRate = DiscountRate()
                                    Catch ex As Exception
                                        Throw New TaskCalculationExeption
                                    End Try
                                End With
                            Case Else
                                With Me.Task
                                    Try
                                        .Quantity = 0
                                        .Price = 0
                                        .DiscountRate = DiscountRate()
                                    Catch ex As Exception
                                        Throw New TaskCalculationExeption
                                    End Try
                                End With
                        End Select
                    Case UpdateOption.Null
                        Select Case Task.Service.ServiceType
                            Case ServiceTypes.Carpet
                                Try
                                    ' Null mode fills gaps only: carpets with a positive area
                                    ' whose quantity, unit or price is still missing. Here
                                    ' GetPrice uses the resolved price list, not the PriceList
                                    ' argument.
                                    Select Case Task.Carpet.SquareMeters > 0 AndAlso (Task.Quantity = 0 Or Task.Unit = Units.None Or Task.Price = 0)
                                        Case True
                                            Dim Price = GetPrice()
                                            With Me.Task
                                                .Unit = Me.Unit(Price)
                                                .Quantity = Me.Quantity(Price)
                                                Select Case .Quantity * Price.Value < Price.MinCharge
                                                    Case True
                                                        Select Case Price.IncludeVat
                                                            Case False
                                                                .Price = Math.Round(Price.MinCharge / .Quantity, 2)
                                                            Case True
                                                                .Price = Math.Round((Math.Round(Price.MinCharge / (1 + Controler.dbHelper.Vat(Controler.dbHelper.Defaults.CurrentBranch.City.Country, CarpetOwner.TaxStatus, CarpetDay)), 2)) / .Quantity, 2)
                                                        End Select
                                                    Case False
                                                        Select Case Price.IncludeVat
                                                            Case False
                                                                .Price = Price.Value
                                                            Case True
                                                                .Price = Math.Round(Price.Value / (1 + Controler.dbHelper.Vat(Controler.dbHelper.Defaults.CurrentBranch.City.Country, CarpetOwner.TaxStatus, CarpetDay)), 2)
                                                        End Select
                                                End Select
                                                ' Safekeeping value for carpets flagged SafeKeeping;
                                                ' in this branch a VAT-inclusive keeping value is
                                                ' only rounded.
                                                Dim KeepingValue As Decimal = 0
                                                Select Case .Carpet.SafeKeeping
                                                    Case True
                                                        Select Case Price.IncludeVat
                                                            Case False
                                                                KeepingValue = Price.KeepingValue
                                                            Case True
                                                                KeepingValue = Math.Round(Price.KeepingValue, 2)
                                                        End Select
                                                End Select
                                                ' Sets the final Price and PriceSK, merging or
                                                ' separating the safekeeping value per the company
                                                ' setting. These assignments replace the Price set
                                                ' by the minimum-charge block above.
                                                Select Case Controler.dbHelper.Defaults.CurrentBranch.Company.SafekeepingSeparate
                                                    Case False
                                                        Select Case Price.IncludeVat
                                                            Case False
                                                                .Price = Price.Value + KeepingValue
                                                                .PriceSK = 0
                                                            Case True
                                                                .Price = Math.Round(Price.Value / (1 + Controler.dbHelper.Vat(Controler.dbHelper.Defaults.CurrentBranch.City.Country, CarpetOwner.TaxStatus, CarpetDay)), 2) + KeepingValue
                                                                .PriceSK = 0
                                                        End Select
                                                    Case True
                                                        Select Case Price.IncludeVat
                                                            Case False
                                                                .Price = Price.Value
                                                                .PriceSK = KeepingValue
                                                            Case True
                                                                .Price = Math.Round(Price.Value, 2)
                                                                .PriceSK = KeepingValue
                                                        End Select
                                                End Select
                                                .DiscountRate = DiscountRate()
                                                ' The save happens on the task's own session, so the
                                                ' commit also persists any other pending changes in
                                                ' that unit of work.
                                                If SaveRecord Then uow.CommitChanges()
                                            End With
                                    End Select
                                Catch ex As Exception
                                    Throw New TaskCalculationExeption
                                End Try
                        End Select
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Precedence: if the carpet has an incoming document and the service takes order discounts,
    ''' the receipt's discount applies when the receipt exists and the category also takes order
    ''' discounts, and otherwise the rate stays 0. Without the service flag, the parent receipt
    ''' accepter's discount is tried, then that accepter's region discount. With no incoming
    ''' document the rate is 0.
    ''' </summary>
    Private Function DiscountRate() As Decimal
        Dim Rate As Decimal = 0
        Dim CaprpetDocument As Model.Incoming = (From i In New XPQuery(Of Model.Incoming)(Task.Session) _
                                                Where i.Carpet.OID = Task.Carpet.OID).FirstOrDefault
        If Not Object.Equals(CaprpetDocument, Nothing) AndAlso Task.Service.CalcOrderDiscount = True Then
            If Not Object.Equals(CaprpetDocument.Receipt, Nothing) Then
                If Task.Carpet.Categorie.CalcOrderDiscount Then
                    Rate = CaprpetDocument.Receipt.Discount
                End If
            End If
        ElseIf Not Object.Equals(CaprpetDocument, Nothing) AndAlso Not Object.Equals(CaprpetDocument.Receipt.Parent, Nothing) AndAlso CaprpetDocument.Receipt.Parent.ACCEPTER.Discount > 0 Then
            Rate = CaprpetDocument.Receipt.Parent.ACCEPTER.Discount
        ElseIf Not Object.Equals(CaprpetDocument, Nothing) AndAlso Not Object.Equals(CaprpetDocument.Receipt.Parent, Nothing) AndAlso CaprpetDocument.Receipt.Parent.ACCEPTER.Region.Discount > 0 Then
            Rate = CaprpetDocument.Receipt.Parent.ACCEPTER.Region.Discount
        End If
        Return Rate
    End Function

    ''' <summary>
    ''' Billing quantity for the price's unit: Times keeps the quantity already on the task, Length
    ''' uses the carpet length, Area uses length × width rounded to 2 places, and OneOfAKind is 1.
    ''' Volume uses the area with the price entry's Quantity as a floor: 2.5 × 1.3 = 3.25 against a
    ''' floor of 4 returns 4. A zero area returns 0.
    ''' </summary>
    Private Function Quantity(p As Model.Price) As Decimal
        Select Case Unit(p)
            Case Units.None
                Return 0
            Case Units.Times
                If Task.Quantity = 0 Then
                    Return 0
                Else
                    Return Task.Quantity
                End If
            Case Units.Length
                Return (Task.Carpet.Length)
            Case Units.Volume
                ' This lookup uses the resolved price list rather than any list passed to
                ' Calculate, and can open the add-price dialog if nothing matches.
                Dim Price As Model.Price = GetPrice()
                Select Case Task.Carpet.Length * Task.Carpet.Width > 0
                    Case True
                        Select Case Price.Quantity > Math.Round(((Task.Carpet.Length * Task.Carpet.Width)), 2)
                            Case True
                                Return Price.Quantity
                            Case False
                                Return Math.Round(((Task.Carpet.Length * Task.Carpet.Width)), 2)
                        End Select
                    Case False
                        Return 0
                End Select
            Case Units.Area
                Return Math.Round(((Task.Carpet.Length * Task.Carpet.Width)), 2)
            Case Units.OneOfAKind
                Return 1
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Mirror of Quantity for safekeeping, using KeepingUnit and QuantitySK. Unlike Quantity, the
    ''' Volume branch applies the price floor even when the area is zero.
    ''' </summary>
    Private Function KeepingQuantity(p As Model.Price) As Decimal
        Select Case KeepingUnit(p)
            Case Units.None
                Return 0
            Case Units.Times
                If Task.QuantitySK = 0 Then
                    Return 0
                Else
                    Return Task.QuantitySK
                End If
            Case Units.Length
                Return (Task.Carpet.Length)
            Case Units.Volume
                Dim Price As Model.Price = GetPrice()
                Select Case Price.Quantity > Math.Round((Task.Carpet.Length * Task.Carpet.Width), 2)
                    Case True
                        Return Price.Quantity
                    Case False
                        Return Math.Round((Task.Carpet.Length * Task.Carpet.Width), 2)
                End Select
            Case Units.Area
                Return Math.Round((Task.Carpet.Length * Task.Carpet.Width), 2)
            Case Units.OneOfAKind
                Return 1
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' Builds the add-price flyout once and caches it. It holds a record editor for a new Price in
    ''' a fresh unit of work, with a layout loaded from the application's Layouts folder and OK and
    ''' Cancel commands. Its parent is the first open form.
    ''' </summary>
    Private ReadOnly Property AddPrice() As FlyoutDialog
        Get
            If Object.Equals(_AddPrice, Nothing) Then
                Dim ast = New FlyoutAction() With {.Caption = "Καταχώρηση τιμής εργασίας"}
                ast.Commands.Add(FlyoutCommand.OK)
                ast.Commands.Add(FlyoutCommand.Cancel)
                Dim LayoutPath = $"{System.Windows.Forms.Application.StartupPath}\Layouts\EditorPage\AddPrice\Landscape\"
                Dim sc = New oRecordEditor(Controler.dbHelper.ClassInfos("Price"), LayoutPath, False) With {.Name = "AddPrice", .Height = 520, .Width = 350}
                sc.LayoutControl.AllowCustomization = True
                ' Related objects are re-fetched into this new unit of work with GetObjectByKey,
                ' so the new Price references objects from its own session and can be committed
                ' independently of the task's session.
                Dim uow As oUnitOfWork = Controler.dbHelper.NewUnitOfWork
                Dim ff = New Model.Price(uow)
                Dim Category As Model.Categorie = Nothing
                Dim Quality As Model.Quality = Nothing
                Dim Size As Model.Size = Nothing
                ' Category, quality and size are pre-filled with the same rule GetPrice uses: the
                ' carpet's own key when it affects price, otherwise the Guid.Empty record, so the
                ' saved price matches the next search.
                Select Case Task.Service.RequiresCategory
                    Case False
                        Category = uow.GetObjectByKey(Controler.dbHelper.ClassInfos(GetType(Model.Categorie)), Guid.Empty, True)
                    Case True
                        Category = uow.GetObjectByKey(Controler.dbHelper.ClassInfos(GetType(Model.Categorie)), Task.Carpet.Categorie.OID, True)
                End Select
                Select Case Task.Carpet.Quality.AffectsPrice
                    Case False
                        Quality = uow.GetObjectByKey(Controler.dbHelper.ClassInfos(GetType(Model.Quality)), Guid.Empty, True)
                    Case True
                        Quality = uow.GetObjectByKey(Controler.dbHelper.ClassInfos(GetType(Model.Quality)), Task.Carpet.Quality.OID, True)
                End Select
                Select Case Task.Carpet.Categorie.PricePerSize
                    Case False
                        Size = uow.GetObjectByKey(Controler.dbHelper.ClassInfos(GetType(Model.Size)), Guid.Empty, True)
                    Case True
                        Size = uow.GetObjectByKey(Controler.dbHelper.ClassInfos(GetType(Model.Size)), Task.Carpet.Size.OID, True)
                End Select
                ' A task without a unit gets a default by service type: the category's main unit
                ' for carpets, Times for annexes, and OneOfAKind for carpet extras and extras. Any
                ' other type keeps Units.None.
                Dim taskUnit As Units = Task.Unit
                Select Case taskUnit
                    Case Units.None
                        Select Case Task.Service.ServiceType
                            Case ServiceTypes.Carpet
                                taskUnit = Task.Carpet.Categorie.MainServiceUnit
                            Case ServiceTypes.CarpetExtra
                                taskUnit = Units.OneOfAKind
                            Case ServiceTypes.Annex
                                taskUnit = Units.Times
                            Case ServiceTypes.Extra
                                taskUnit = Units.OneOfAKind
                        End Select
                End Select
                With ff
                    .Year = Task.Carpet.Seazon
                    ' Uses the resolved PriceList property, not an explicit list passed to
                    ' GetPrice, so the price is stored under that list.
                    .Pricelist = uow.GetObjectByKey(PriceList.ClassInfo, PriceList.OID, True)
                    .Categorie = Category
                    .Quality = Quality
                    .Size = Size
                    .Service = uow.GetObjectByKey(Task.Service.ClassInfo, Task.Service.OID, True)
                    .Currency = Currencies.EUR
                    .Unit = taskUnit
                    .Value = 0
                End With
                sc.AssignDataSource(ff, Nothing)
                _AddPrice = New FlyoutDialog(System.Windows.Forms.Application.OpenForms(0), ast, sc)
            End If
            Return _AddPrice
        End Get
    End Property

    Private disposedValue As Boolean
    ''' <summary>
    ''' Disposes the cached flyout when called with disposing True; disposedValue stops a second
    ''' call from disposing it again.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If Not Object.Equals(_AddPrice, Nothing) Then _AddPrice.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Modes for Calculate: None only normalizes the unit, All recomputes quantity, price and
    ''' discount, and Null fills missing values for carpet services.
    ''' </summary>
    Public Enum UpdateOption As Short
        None = 0
        All = 1
        Null = 2
    End Enum
End Class

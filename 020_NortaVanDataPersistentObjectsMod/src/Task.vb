' Persists a line of work on a carpet in the Tasks table, with a service section and a
' safe-keeping section, and derives its money values through PersistentAlias expressions that XPO
' evaluates. Quantity and Price, or AgreedPrice, give Value. QuantitySK and PriceSK give ValueSK
' while the carpet is in safe-keeping. These two values plus Rounding give TotalValue, and
' Discount and NetValue follow from that total. The constructors can seed the carpet, service and
' unit, and a Changed handler re-announces Value when some of its inputs change.
Imports DevExpress.Xpo
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General


<Persistent("Tasks")>
Public Class Task
    Inherits GuidBase

#Region "Tasks in Carpet"
    Private fCarpet As Carpet
    ''' <summary>
    ''' The Association name pairs this reference with a collection on Carpet, so both sides of the
    ''' link stay in step. NoForeignKey leaves the database without a constraint for this reference.
    ''' </summary>
    <Association("CarpetDetailReferencesCarpet"), NoForeignKey>
    Public Property Carpet As Carpet
        Get
            Return fCarpet
        End Get
        Set(ByVal Value As Carpet)
            SetPropertyValue(NameOf(Carpet), fCarpet, Value)
        End Set
    End Property

    Private fService As Service
    <NoForeignKey>
    Public Property Service As Service
        Get
            Return fService
        End Get
        Set(ByVal Value As Service)
            SetPropertyValue(NameOf(Service), fService, Value)
        End Set
    End Property
    Private fUnit As Units
    <oLayoutGroup("Service", "Εργασία")>
    Public Property Unit As Units
        Get
            Return fUnit
        End Get
        Set(ByVal Value As Units)
            SetPropertyValue(NameOf(Unit), fUnit, Value)
        End Set
    End Property
    Private fQuantity As Decimal
    <oColumnRole(FieldRole.Quantity), oLayoutGroup("Service", "Εργασία")>
    Public Property Quantity As Decimal
        Get
            Return fQuantity
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(Quantity), fQuantity, Value)
        End Set
    End Property
    Private fPrice As Decimal
    <oColumnRole(FieldRole.Price), oLayoutGroup("Service", "Εργασία")>
    Public Property Price As Decimal
        Get
            Return fPrice
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(Price), fPrice, Value)
        End Set
    End Property

    ''' <summary>
    ''' If AgreedPrice is 0 the line uses Price, otherwise AgreedPrice replaces it, and the product
    ''' is rounded to 2 decimals. Example: Quantity 3.5 with Price 4.20 and AgreedPrice 0 gives
    ''' 14.70, and with AgreedPrice 4 it gives 14.00.
    ''' </summary>
    <oColumnRole(FieldRole.Price), oLayoutGroup("Service", "Εργασία"), PersistentAlias("Iif([AgreedPrice] = 0, Round([Quantity] * [Price], 2), Round([Quantity] * [AgreedPrice], 2))")>
    Public ReadOnly Property Value As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(Value)))
        End Get
    End Property

#End Region

#Region "Tasks in Keeping"
    Private fUnitSK As Units
    <oLayoutGroup("Keeping", "Φύλαξη")>
    Public Property UnitSK As Units
        Get
            Return fUnitSK
        End Get
        Set(ByVal Value As Units)
            SetPropertyValue(NameOf(UnitSK), fUnitSK, Value)
        End Set
    End Property
    Private fQuantitySK As Decimal
    <oColumnRole(FieldRole.Quantity), oLayoutGroup("Keeping", "Φύλαξη")>
    Public Property QuantitySK As Decimal
        Get
            Return fQuantitySK
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(QuantitySK), fQuantitySK, Value)
        End Set
    End Property
    Private fPriceSK As Decimal
    <oColumnRole(FieldRole.Price), oLayoutGroup("Keeping", "Φύλαξη")>
    Public Property PriceSK As Decimal
        Get
            Return fPriceSK
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(PriceSK), fPriceSK, Value)
        End Set
    End Property

    ''' <summary>
    ''' Safe-keeping counts only while the carpet's SafeKeeping flag is True; otherwise ValueSK is
    ''' 0.0 whatever QuantitySK and PriceSK hold. Example: 2 × 7.50 gives 15.00 when the flag is
    ''' set.
    ''' </summary>
    <oColumnRole(FieldRole.Price), oLayoutGroup("Keeping", "Φύλαξη"), PersistentAlias("Iif([Carpet.SafeKeeping] = True, Round([QuantitySK] * [PriceSK], 2), 0.0)")>
    Public ReadOnly Property ValueSK As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(ValueSK)))
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Rounding is added as stored after the two sub-values, with no rounding of its own. Example:
    ''' 14.70 + 15.00 + 0 gives 29.70.
    ''' </summary>
    <oColumnRole(FieldRole.Price), oLayoutGroup("Totals", "Σύνολα"), PersistentAlias("[Value] + [ValueSK] + [Rounding]")>
    Public ReadOnly Property TotalValue As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(TotalValue)))
        End Get
    End Property


    Private fDiscountRate As Decimal
    <oColumnRole(FieldRole.DiscountRate), oLayoutGroup("Totals", "Σύνολα"), ColumnDefaultValue(0)>
    Public Property DiscountRate As Decimal
        Get
            Return fDiscountRate
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(DiscountRate), fDiscountRate, Value)
        End Set
    End Property

    ''' <summary>
    ''' DiscountRate is a percentage and is divided by 100 before it is applied. Example: a
    ''' TotalValue of 29.70 at rate 10 gives a Discount of 2.97.
    ''' </summary>
    <oColumnRole(FieldRole.Price), oLayoutGroup("Totals", "Σύνολα"), PersistentAlias("Round([TotalValue] * ([DiscountRate] / 100), 2)")>
    Public ReadOnly Property Discount As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(Discount)))
        End Get
    End Property

    ''' <summary>
    ''' With the figures above, NetValue is 29.70 − 2.97 = 26.73.
    ''' </summary>
    <oColumnRole(FieldRole.Price), oLayoutGroup("Totals", "Σύνολα"), PersistentAlias("Round([TotalValue] - [Discount], 2)")>
    Public ReadOnly Property NetValue As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(NetValue)))
        End Get
    End Property

    Private fRemarks As String
    <Size(-1), oColumnRole(FieldRole.Log)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property

    Private fUpdatedFrom As UpdatedFrom
    Public Property UpdatedFrom As UpdatedFrom
        Get
            Return fUpdatedFrom
        End Get
        Set(ByVal Value As UpdatedFrom)
            SetPropertyValue(NameOf(UpdatedFrom), fUpdatedFrom, Value)
        End Set
    End Property
    Private fAgreedPrice As Decimal
    <oColumnRole(FieldRole.Price)>
    Public Property AgreedPrice As Decimal
        Get
            Return fAgreedPrice
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(AgreedPrice), fAgreedPrice, Value)
        End Set
    End Property
    Private fAgreedValue As Decimal
    <oColumnRole(FieldRole.Price)>
    Public Property AgreedValue As Decimal
        Get
            Return fAgreedValue
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(AgreedValue), fAgreedValue, Value)
        End Set
    End Property
    Private fDone As Boolean
    <ColumnDefaultValue(False)>
    Public Property Done As Boolean
        Get
            Return fDone
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(NameOf(Done), fDone, Value)
        End Set
    End Property
    Private fCanceled As Boolean
    <ColumnDefaultValue(False)>
    Public Property Canceled As Boolean
        Get
            Return fCanceled
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(NameOf(Canceled), fCanceled, Value)
        End Set
    End Property

    ''' <summary>
    ''' ServiceType 1 marks cleaning and any value above 1 marks repairing, so at most one of
    ''' Cleaning and Repairing is True. A type of 0 or below leaves both False.
    ''' </summary>
    <PersistentAlias("Iif([Service.ServiceType] = 1, True, False)")>
    Public ReadOnly Property Cleaning As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(Cleaning)))
        End Get
    End Property
    <PersistentAlias("Iif([Service.ServiceType] > 1, True, False)")>
    Public ReadOnly Property Repairing As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(Repairing)))
        End Get
    End Property
    Private fRounding As Decimal

    Public Property Rounding As Decimal
        Get
            Return fRounding
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(Rounding), fRounding, Value)
        End Set
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' This overload takes unit, quantity and price directly. A call with only session, carpet and
    ''' service binds to the next overload, because Visual Basic prefers a candidate that needs no
    ''' optional defaults. The IsLoading check means values are seeded only for objects being built,
    ''' not while XPO fills an object from storage.
    ''' </summary>
    Public Sub New(ByVal session As Session, Carpet As Carpet, Service As Service,
                   Optional Unit As Units = Units.None, Optional Quantity As Decimal = 0, Optional Price As Decimal = 0)
        MyBase.New(session)
        If Not IsLoading Then
            SetPropertyValue(NameOf(Carpet), fCarpet, Carpet)
            SetPropertyValue(NameOf(Service), fService, Service)
            SetPropertyValue(NameOf(Unit), fUnit, Unit)
            SetPropertyValue(NameOf(Quantity), fQuantity, Quantity)
            SetPropertyValue(NameOf(Price), fPrice, Price)
        End If
    End Sub

    Public Sub New(ByVal session As Session, Carpet As Carpet, Service As Service)
        MyBase.New(session)
        If Not IsLoading Then
            SetPropertyValue(NameOf(Carpet), fCarpet, Carpet)
            SetPropertyValue(NameOf(Service), fService, Service)
            ' Takes the first non-empty entry of the service's comma-separated AllowedUnits and
            ' parses it as a Units name or number. Example: "2,5" gives Units value 2. An empty
            ' list leaves Unit at its default, and an entry that is neither a name nor a number
            ' makes Enum.Parse throw.
            If Service.AllowedUnits.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries).Count > 0 Then
                Dim Value = [Enum].Parse(GetType(Units), Service.AllowedUnits.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)(0))
                SetPropertyValue(NameOf(Unit), fUnit, CType(CShort(Value), Units))
            End If
        End If
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

    End Sub

    ''' <summary>
    ''' Value is a computed alias with no setter, so nothing else signals that it changed. Raising
    ''' OnChanged for it whenever Quantity, Price or DiscountRate changes lets bound views re-read
    ''' it.
    ''' </summary>
    Private Sub Carpet_Changed(sender As Object, e As ObjectChangeEventArgs) Handles MyBase.Changed
        Select Case e.Reason
            Case ObjectChangeReason.PropertyChanged
                Select Case e.PropertyName
                    Case NameOf(Quantity), NameOf(Price), NameOf(DiscountRate)
                        OnChanged(NameOf(Value))
                    Case Else
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Ready is True only when Quantity and Price are both above zero. The Delayed attribute marks
    ''' the member for delayed loading by XPO.
    ''' </summary>
    <DelayedAttribute(True), PersistentAlias("Iif([Quantity] > 0 And [Price] > 0, True, False)")>
    Public ReadOnly Property Ready As Boolean
        Get
            Return CBool(EvaluateAlias(NameOf(Ready)))
        End Get
    End Property

    ''' <summary>
    ''' NonPersistent keeps this property out of the table. It maps Unit values 0 to 10 to fixed
    ''' display labels and returns "!!!" for any other value.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property UnitTxt As String
        Get
            Select Case Unit
                Case 0
                    Return "---"
                Case 1
                    Return "Μέτρο"
                Case 2
                    Return "τ.μ"
                Case 3
                    Return "m²"
                Case 4
                    Return "Κιλό"
                Case 5
                    Return "Τμχ"
                Case 6
                    Return "Λίτρο"
                Case 7
                    Return "m³"
                Case 8
                    Return "Ετος"
                Case 9
                    Return "Μήνας"
                Case 10
                    Return "Ημέρα"
                Case Else
                    Return "!!!"
            End Select
        End Get
    End Property
End Class

' Wraps a persisted Carpet and an optional xtraInfo record, and exposes read-only state, dates,
' numbers, service text and money values for that carpet. State, its localized text, in-date,
' in-number, advance, keeping flag and main service are all read from the xtraInfo. Tax is derived
' from the net value and a VAT rate lookup. CarpetInfos is a structure the helper builds over
' itself, and each of its properties forwards to the owning helper, so it holds no figures of its
' own. Refresh on either type resets two string fields of the helper.
Imports DevExpress.Xpo
Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.Resources
Imports DevExpress.Data
Imports NortaVan.Data.Controler.cCarpetDetails

Public Class CarpetHelper

#Region "Constr."

    ''' <summary>
    ''' Stores the carpet and the optional record. When xi is omitted, ExtraInfo stays Nothing, and
    ''' State, StateTxt, InDate, InNumber, Advance, Services and Keeping then throw
    ''' NullReferenceException when read.
    ''' </summary>
    Public Sub New(Carpet As Carpet, Optional xi As xtraInfo = Nothing)
        _Carpet = Carpet
        ExtraInfo = xi
    End Sub

#End Region

#Region "Props"

    Private _Carpet As Carpet

    Public ReadOnly Property Carpet As Carpet
        Get
            Return _Carpet
        End Get
    End Property
    ''' <summary>
    ''' Protected Friend access lets CarpetInfos, in the same assembly, hand this same record out
    ''' through its own ExtraInfo property.
    ''' </summary>
    Protected Friend ExtraInfo As xtraInfo
    Private _Receipt As Receipt
    Public ReadOnly Property Receipt As Receipt
        Get
            Return Nothing
        End Get
    End Property

    Private _Delivery As Delivery

    Public ReadOnly Property State As CarpetStates
        Get
            Return ExtraInfo.State
        End Get
    End Property

    Public ReadOnly Property StateTxt As String
        Get
            ' The enum member's name from ToString is used as the resource key.
            ' ResourceManager.GetString returns Nothing when no entry matches that name, so a
            ' state without a caption yields Nothing rather than an error.
            Return Enumerations.CarpetStates.ResourceManager.GetString(State.ToString)
        End Get
    End Property

    Public ReadOnly Property InDate As Date
        Get
            Return ExtraInfo.InDate
        End Get
    End Property
    Public ReadOnly Property InNumber As Integer
        Get
            ' CInt rounds any fraction to the nearest even number (2.5 becomes 2, 3.5 becomes 4)
            ' and throws OverflowException outside the Integer range.
            Return CInt(ExtraInfo.InNumber)
        End Get
    End Property

    Public ReadOnly Property Price As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property CleaningValue As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property KeepingValue As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property RepairingValue As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property Advance As Decimal
        Get
            Return ExtraInfo.Advance
        End Get
    End Property
    Public ReadOnly Property DiscountRate As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property Discount As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property CarpetValue As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property CarpetNetValue As Decimal
        Get
        End Get
    End Property

    Public ReadOnly Property TaxStatus As General.TaxStatuses
        Get
            Return 0
        End Get
    End Property
    Public ReadOnly Property Tax As Decimal
        Get
            ' Multiplies the net value by the rate that dbHelper.Vat returns for Germany, the
            ' current TaxStatus and today's date, then rounds to two decimals. For example, a net
            ' value of 100.00 at a rate of 0.19 gives 19.00. Math.Round uses banker's rounding
            ' here, so 12.345 becomes 12.34. Because the rate is looked up by Date.Today, the same
            ' carpet can show a different tax on different days.
            Return Math.Round(Me.CarpetNetValue * dbHelper.Vat(Countries.Germany, TaxStatus, Date.Today), 2)
        End Get
    End Property
    Public ReadOnly Property Total As Decimal
        Get
        End Get
    End Property
    Public ReadOnly Property Payable As Decimal
        Get
        End Get
    End Property
    ''' <summary>
    ''' Sets both string fields back to Nothing. CarpetInfos.Refresh reaches this method through its
    ''' owner.
    ''' </summary>
    Public Sub Refresh()
        _Services = Nothing
        _Repairs = Nothing
    End Sub
    Private _Services As String
    Protected Friend ReadOnly Property Services As String
        Get
            Return ExtraInfo.MainService
        End Get
    End Property
    Private _Repairs As String
    Protected Friend ReadOnly Property Repairs As String
        Get
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property Keeping As Boolean

        Get
            Return ExtraInfo.Keeping
        End Get
    End Property

    Private ReadOnly Property MainTask As Task
        Get
            Return Nothing
        End Get
    End Property
    Private ReadOnly Property MainService As Service
        Get
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' Gives the main task's unit when a main task exists; otherwise it gives the default value of
    ''' Units.
    ''' </summary>
    Public ReadOnly Property Unit As Units
        Get
            If MainTask IsNot Nothing Then
                Return MainTask.Unit
            End If
            Return Nothing
        End Get
    End Property
    ''' <summary>
    ''' With no main task, Nothing converts to a Decimal of 0, so callers cannot tell "no task"
    ''' apart from a quantity of zero.
    ''' </summary>
    Public ReadOnly Property Meters As Decimal
        Get
            If MainTask IsNot Nothing Then
                Return MainTask.Quantity
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' The field initializer runs during construction, so infos always points at the instance being
    ''' built. Reading infos returns a copy of the structure, but every copy refers to the same
    ''' helper, so its values track the helper.
    ''' </summary>
    Public infos As New CarpetInfos(Me)

#End Region

End Class

''' <summary>
''' Read-only view whose properties each forward to _Owner. A default instance, created as Nothing
''' or through the parameterless structure constructor, has no owner, and reading any of its
''' properties then throws NullReferenceException.
''' </summary>
Public Structure CarpetInfos
    Private _Owner As CarpetHelper

    Public Sub Refresh()
        _Owner.Refresh()
    End Sub
    Public Sub New(Owner As CarpetHelper)
        _Owner = Owner
    End Sub
    Private _Receipt As Receipt
    Private _Delivery As Delivery
    Private _State As CarpetStates

    Public ReadOnly Property Carpet As Carpet
        Get
            Return _Owner.Carpet
        End Get
    End Property

    Public ReadOnly Property StateTxt As String
        Get
            Return _Owner.StateTxt
        End Get
    End Property

    Public ReadOnly Property State As CarpetStates
        Get
            Return _Owner.State
        End Get
    End Property
    Public ReadOnly Property Receipt As Receipt
        Get
            Return Nothing
        End Get
    End Property
    Public ReadOnly Property Delivery As Delivery
        Get
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Advance As Decimal
        Get
            Return _Owner.Advance
        End Get
    End Property
    Public ReadOnly Property Discount As Decimal
        Get
            Return _Owner.Discount
        End Get
    End Property

    Public ReadOnly Property Price As Decimal
        Get
            Return _Owner.Price
        End Get
    End Property
    Public ReadOnly Property Cleaning As Decimal
        Get
            Return _Owner.CleaningValue
        End Get
    End Property
    Public ReadOnly Property KeepingValue As Decimal
        Get
            Return _Owner.KeepingValue
        End Get
    End Property
    Public ReadOnly Property Repairs As Decimal
        Get
            Return _Owner.RepairingValue
        End Get
    End Property
    Public ReadOnly Property CarpetValue As Decimal
        Get
            Return _Owner.CarpetValue
        End Get
    End Property

    Public ReadOnly Property CarpetNetValue As Decimal
        Get
            Return _Owner.CarpetNetValue
        End Get
    End Property


    Public ReadOnly Property Tax As Decimal
        Get
            Return _Owner.Tax
        End Get
    End Property
    Public ReadOnly Property Total As Decimal
        Get
            Return _Owner.Total
        End Get
    End Property
    Public ReadOnly Property Payable As Decimal
        Get
            Return _Owner.Payable
        End Get
    End Property

    Public ReadOnly Property Keeping As Boolean

        Get
            Return _Owner.Keeping
        End Get
    End Property
    Public ReadOnly Property Services As String
        Get
            Return _Owner.Services
        End Get
    End Property
    Public ReadOnly Property RepairsTxt As String
        Get
            Return _Owner.Repairs
        End Get
    End Property

    ''' <summary>
    ''' Reads the season straight from the owner's Carpet rather than from the xtraInfo, so it needs
    ''' a non-null Carpet and does not need an xtraInfo.
    ''' </summary>
    Public ReadOnly Property Season As Short
        Get
            Return _Owner.Carpet.Seazon
        End Get
    End Property

    Public ReadOnly Property Unit As Units
        Get
            Return _Owner.Unit
        End Get
    End Property
    Public ReadOnly Property Quantity As Decimal
        Get
            Return _Owner.Meters
        End Get
    End Property

    Public ReadOnly Property InDate As Date
        Get
            Return _Owner.InDate
        End Get
    End Property
    Public ReadOnly Property InNumber As Integer
        Get
            Return _Owner.InNumber
        End Get
    End Property

    ''' <summary>
    ''' Returns the owner's record itself, so changes made through it are visible to the helper and
    ''' to every copy of this structure.
    ''' </summary>
    Public ReadOnly Property ExtraInfo As xtraInfo
        Get
            Return _Owner.ExtraInfo
        End Get
    End Property

End Structure

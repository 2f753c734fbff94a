Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General

''' <summary>
''' One cash shipment for an ATM on a given day, stored in MoneyShipments. Unlike xInventory it
''' keeps no Total; the three counts stand on their own.
''' </summary>
<PersistentAttribute("MoneyShipments")>
Public Class MoneyShipment
    Inherits NortaVan.Data.BaseObjects.Model.guidBase

    Private fDay As Date
    Private fATM As ATM
    Private fCashBox As Integer
    Private fRecycler As Integer
    Private fDispenser As Integer
    Private fRemarks As String

    ''' <summary>
    ''' Date is a value type, so an unset Day is Date.MinValue.
    ''' </summary>
    Public Property Day As Date
        Get
            Return fDay
        End Get
        Set(Value As Date)
            SetPropertyValue(NameOf(Day), fDay, Value)
        End Set
    End Property

    Public Property ATM As ATM
        Get
            Return fATM
        End Get
        Set(value As ATM)
            SetPropertyValue(NameOf(ATM), fATM, value)
        End Set
    End Property


    ''' <summary>
    ''' The three counts are Integers with no check here; negative values are stored as given.
    ''' </summary>
    <oColumnRole(FieldRole.CashBox)>
    Public Property CashBox As Integer
        Get
            Return fCashBox
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(CashBox), fCashBox, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.CashBox)>
    Public Property Recycler As Integer
        Get
            Return fRecycler
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(Recycler), fRecycler, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.CashBox)>
    Public Property Dispenser As Integer
        Get
            Return fDispenser
        End Get
        Set(Value As Integer)
            SetPropertyValue(NameOf(Dispenser), fDispenser, Value)
        End Set
    End Property

    <oColumnRole(FieldRole.Notes),
     Size(SizeAttribute.Unlimited)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(Value As String)
            SetPropertyValue(NameOf(Remarks), fRemarks, Value)
        End Set
    End Property


    ''' <summary>
    ''' Binds the object to Session.DefaultSession; it cannot then be linked to objects held by
    ''' another session.
    ''' </summary>
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here and keep it for the XPO purposes.
    End Sub

    ''' <summary>
    ''' Runs for new objects only, never on load.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub

End Class

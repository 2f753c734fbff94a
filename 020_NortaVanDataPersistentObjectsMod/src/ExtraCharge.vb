' Maps an extra charge to the ExtraCharges table: one item and a decimal value, attached to an
' invoice, with free-text remarks stored as unlimited text.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("ExtraCharges")> _
Public Class ExtraCharge
    Inherits GuidBase

#Region "Declarations"
    Private fInvoice As Invoice
    Private fItem As Item
    Private fValue As Decimal
    Private fRemarks As String
#End Region
#Region "Properties"
    ''' <summary>
    ''' The Invoice side must carry the same association name for XPO to pair the two ends. Setting
    ''' Invoice then also updates that invoice's collection of extra charges if the collection is
    ''' loaded.
    ''' </summary>
    <Association("ExtraChargeReferencesInvoice")> _
    Public Property Invoice As Invoice
        Get
            Return fInvoice
        End Get
        Set(ByVal value As Invoice)
            SetPropertyValue(Of Invoice)("Invoice", fInvoice, value)
        End Set
    End Property

    Public Property Item As Item
        Get
            Return fItem
        End Get
        Set(ByVal value As Item)
            SetPropertyValue(Of Item)("Item", fItem, value)
        End Set
    End Property

    ''' <summary>
    ''' Value defaults to 0 in the database column, which matches a new object, since Decimal fields
    ''' start at zero.
    ''' </summary>
    <ColumnDefaultValue(0)> _
    Public Property Value As Decimal
        Get
            Return fValue
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Value", fValue, value)
        End Set
    End Property

    <Size(-1), oColumnRole(FieldRole.Remark)> _
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Remarks", fRemarks, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' This constructor uses XPO's default session, so the object cannot reference an Invoice or
    ''' Item loaded in another session.
    ''' </summary>
    Public Sub New()
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
    End Sub

    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

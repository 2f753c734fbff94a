' Describes an installment option attached to a payment method: an UpTo amount, a number of
' installments and an extra charge, all three defaulting to 0 in the database. The class does not
' relate these values to one another; whatever uses them does.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("Installments"), oEntryMethod(EntryMethod.Copy)>
Public Class Installment
    Inherits GuidBase

#Region "Declarations"
    Private fMethod As PaymentMethod
    Private fUpTo As Decimal
    Private fNumberOf As Short
    Private fExtraCharge As Decimal
#End Region
#Region "Properties"
    ''' <summary>
    ''' The PaymentMethod side carries the same association name, which pairs the two ends. Changing
    ''' Method therefore moves this row between those methods' collections when the collections are
    ''' loaded.
    ''' </summary>
    <Association("InstallmentReferencesPaymentMethod")>
    Public Property Method As PaymentMethod
        Get
            Return fMethod
        End Get
        Set(ByVal value As PaymentMethod)
            SetPropertyValue(Of PaymentMethod)("Method", fMethod, value)
        End Set
    End Property

    <ColumnDefaultValue(0)>
    Public Property UpTo As Decimal
        Get
            Return fUpTo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("UpTo", fUpTo, value)
        End Set
    End Property

    ''' <summary>
    ''' NumberOf is a Short, so it holds at most 32767, and converting a larger number into it
    ''' overflows.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property NumberOf As Short
        Get
            Return fNumberOf
        End Get
        Set(ByVal value As Short)
            SetPropertyValue(Of Short)("NumberOf", fNumberOf, value)
        End Set
    End Property

    ''' <summary>
    ''' The database default of 0 matches the starting value of a new object's Decimal field.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property ExtraCharge As Decimal
        Get
            Return fExtraCharge
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("ExtraCharge", fExtraCharge, value)
        End Set
    End Property
#End Region
#Region "DevExpress Generator"
    Public Sub New()
        MyBase.New(Session.DefaultSession)
    End Sub
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

End Class

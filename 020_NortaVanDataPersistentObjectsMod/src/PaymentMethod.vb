' Persists payment methods with terms text, a MyData payment method code, a BalanceColumn and an
' owned list of installments. The installments are Aggregated, so XPO saves them with the method
' and deletes them when the method is deleted. They are paired with Installment through the exact
' association name.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("PaymentMethods"), oTableCategorie(TableCategorie.PaymentMethods)>
Public Class PaymentMethod
    Inherits Auxiliary

    Private fTerms As String
    <Size(-1), oColumnRole(FieldRole.Remark)>
    Public Property Terms As String
        Get
            Return fTerms
        End Get
        Set
            SetPropertyValue(Of String)(NameOf(Terms), fTerms, Value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as given; nothing here ties the code to BalanceColumn or Terms.
    ''' </summary>
    Private fMyDataCode As MyData.paymentMethod
    Public Property MyDataCode As MyData.paymentMethod
        Get
            Return fMyDataCode
        End Get
        Set
            SetPropertyValue(Of MyData.paymentMethod)(NameOf(MyDataCode), fMyDataCode, Value)
        End Set
    End Property

    Private fBalanceColumn As BalanceColumn
    Public Property BalanceColumn As BalanceColumn
        Get
            Return fBalanceColumn
        End Get
        Set
            SetPropertyValue(Of BalanceColumn)(NameOf(BalanceColumn), fBalanceColumn, Value)
        End Set
    End Property

    <Association("InstallmentReferencesPaymentMethod"), Aggregated()>
    Public ReadOnly Property Installments() As XPCollection(Of Installment)
        Get
            Return GetCollection(Of Installment)("Installments")
        End Get
    End Property

    ''' <summary>
    ''' Only the Session constructor is provided, and XPO uses it when loading payment methods.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

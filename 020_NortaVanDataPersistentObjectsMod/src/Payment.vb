' Treats a payment as an Invoice subclass stored in Payments. Amount is not stored; XPO sums the
' Value of each iPayments entry, so entries of 50 and 25.50 give 75.50.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
<Persistent("Payments"), oTableCategorie(TableCategorie.Accounting, True)>
Public Class Payment
    Inherits Invoice

    <PersistentAlias("[iPayments][].Sum([Value])"), oColumnRole(FieldRole.Currency), oFieldEntryMethod(EntryMethod.Automation, False)>
    Public ReadOnly Property Amount As Decimal
        Get
            Return EvaluateAlias("Amount")
        End Get
    End Property

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

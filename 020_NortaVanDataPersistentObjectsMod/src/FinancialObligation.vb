' Adds a decimal Amount to Obligation. ParentTable inheritance stores this column in the table of
' the parent class rather than in a table of its own, so loading one of these objects needs no
' extra join.
Imports DevExpress.Xpo

<Persistent("FinancialObligations"), MapInheritance(MapInheritanceType.ParentTable)> _
Public Class FinancialObligation
    Inherits Obligation

#Region "Declarations"
    Private fAmount As Decimal
#End Region

    Public Property Amount As Decimal
        Get
            Return fAmount
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Amount", fAmount, value)
        End Set
    End Property

    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class

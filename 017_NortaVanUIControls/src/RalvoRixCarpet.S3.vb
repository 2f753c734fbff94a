Imports DevExpress.Xpo

Namespace Global.NortaVan.Data.RalvoRix.Model
Partial Public Class Carpet

    ''' <summary>
    ''' The fringe length as the fringe task's quantity takes it (uc_UpdateFromPlc): rounded to two decimals, as LengthCalc.
    ''' </summary>
    <PersistentAlias("Round([MetraKrosi], 2)")>
    Public ReadOnly Property MetraKrosiCalc() As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(MetraKrosiCalc)))
        End Get
    End Property

    ''' <summary>
    ''' The edge binding length as the binding task's quantity takes it (uc_UpdateFromPlc): rounded to two decimals, as LengthCalc.
    ''' </summary>
    <PersistentAlias("Round([MetraReli], 2)")>
    Public ReadOnly Property MetraReliCalc() As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(MetraReliCalc)))
        End Get
    End Property

End Class
End Namespace

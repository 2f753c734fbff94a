''' <summary>
''' Event arguments that carry one date, given to the constructor.
''' </summary>
Public Class RouteEventArgs
    Inherits EventArgs

    Public Day As Date
    Sub New(ByVal Day As Date)
        MyBase.New()
        Me.Day = Day
    End Sub

End Class

''' <summary>
''' Event data carrying one date, given at construction and publicly writable.
''' </summary>
Public Class RouteEventArgs
	Inherits EventArgs

	Public Sub New (ByVal Day As Date)
		Me.Day = Day
	End Sub

	Public Day As Date
End Class
	

''' <summary>
''' Contract for search handlers that react when a text editor's value changes.
''' </summary>
Public Interface iSearch

	Sub TextEdit_EditValueChanged(sender As Object, e As EventArgs)
End Interface

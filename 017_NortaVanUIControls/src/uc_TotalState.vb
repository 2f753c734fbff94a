''' <summary>
''' Declares the uc_TotalState class with no members or behavior in its body.
''' </summary>
Public Class uc_TotalState

End Class

''' <summary>
''' Declares the uc_Reports class, which adds no members or behavior here.
''' </summary>
Public Class uc_Reports

End Class

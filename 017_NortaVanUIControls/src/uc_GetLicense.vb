''' <summary>
''' Public class with no members; it adds nothing beyond what Object already provides.
''' </summary>
Public Class uc_GetLicense

End Class

''' <summary>
''' Declares a public class with no members, fields or behaviour.
''' </summary>
Public Class uc_Deliveries

End Class

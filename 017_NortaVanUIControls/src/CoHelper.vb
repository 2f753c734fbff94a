''' <summary>
''' Declares a public class that has no members.
''' </summary>
Public Class CoHelper
End Class

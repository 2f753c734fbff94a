''' <summary>
''' Declares the public class, whose body holds no members or logic.
''' </summary>
Public Class uc_DocBarCodeNums

End Class

''' <summary>
''' Declares an empty public class, so its instances carry no fields, state or behavior.
''' </summary>
Public Class MyRegInfos

End Class

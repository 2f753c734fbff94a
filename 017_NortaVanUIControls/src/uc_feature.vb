''' <summary>
''' Empty public class; any instance holds no data and exposes only inherited Object members.
''' </summary>
Public Class uc_feature
End Class

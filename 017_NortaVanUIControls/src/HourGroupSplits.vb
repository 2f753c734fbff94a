''' <summary>
''' Declares a public class that has no fields, methods or other members.
''' </summary>
Public Class HourGroupSplits


#Region "Region"

#End Region

End Class

' TEMPORARY experiment (removed before the report): two-part Tables strings.
Public Class TwoPartTables
    Inherits System.Resources.ResourceManager
    Public Overrides Function GetString(name As String) As String
        Return name & ";" & name
    End Function
    Public Overrides Function GetString(name As String, culture As Globalization.CultureInfo) As String
        Return name & ";" & name
    End Function
    Public Shared Sub Install()
        GetType(NortaVan.Core.Resources.Tables).GetField("resourceMan", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, New TwoPartTables)
    End Sub
End Class

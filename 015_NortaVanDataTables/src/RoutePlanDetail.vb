' Builds a RoutePlanDetail from an XPO record by reflection, copying each public property from the
' source member of the same name, or the OID for table-typed properties.
Imports System.Reflection
Imports DevExpress.Xpo


Public Class RoutePlanDetail

  Public Sub New()

  End Sub
  Public Sub New(ByVal o As Object)
    Dim IsTableRef = True
    Dim t = Me.GetType
    ' A non-XPCustomObject argument makes this throw outside the Try.
    Dim Xo = DirectCast(o, XPCustomObject)
    For Each PI As PropertyInfo In t.GetProperties
      Try
        Dim PIV = t.GetProperty(PI.Name)
        Dim A As Assembly = t.Assembly
        Select Case PI.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
          Case False
            PIV.SetValue(Me, Xo.GetMemberValue(PI.Name))
          Case IsTableRef
            PIV.SetValue(Me, Xo.GetMemberValue("OID"))
        End Select
      Catch ex As Exception

      End Try
    Next
    Xo = Nothing
  End Sub

End Class

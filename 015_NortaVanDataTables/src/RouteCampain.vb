' Creates a RouteCampain from an XPO object by reflection, copying members with matching names and
' storing the source OID in any property whose type is under NortaVan.Data.Tables.
Imports System.Reflection
Imports DevExpress.Xpo


Public Class RouteCampain


  Public Sub New()

  End Sub
  Public Sub New(ByVal o As Object)
    Dim IsTableRef = True
    Dim t = Me.GetType
    Dim Xo = DirectCast(o, XPCustomObject)
    ' Because the type comes from Me.GetType, a derived type's public properties are filled as
    ' well.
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

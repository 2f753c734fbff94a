' Turns an XPO object into a Sale by reflection; properties whose type name begins with
' NortaVan.Data.Tables get the source OID, and all others get the source member with the same
' name.
Imports System.Reflection
Imports DevExpress.Xpo


Public Class Sale

  Public Sub New()

  End Sub
  ''' <summary>
  ''' If o is Nothing, every read fails and is swallowed, so all properties stay at their defaults.
  ''' </summary>
  Public Sub New(ByVal o As Object)
    Dim IsTableRef = True
    Dim t = Me.GetType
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

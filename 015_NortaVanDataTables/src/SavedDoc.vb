' Fills a SavedDoc from an XPO object by reflection, taking each public property's value from the
' source member with the same name, or the OID for NortaVan.Data.Tables types.
Imports System.Reflection
Imports DevExpress.Xpo


Public Class SavedDoc

  Public Sub New()

  End Sub
  ''' <summary>
  ''' Unlike New(), which sets nothing, this constructor needs o to be an XPCustomObject or Nothing,
  ''' or DirectCast throws.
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

' Copies a DevExpress XPO record into a Roll by reflection, matching each public property to the
' source member of the same name.
Imports System.Reflection
Imports DevExpress.Xpo


Public Class Roll


  Public Sub New()

  End Sub
  ''' <summary>
  ''' DirectCast throws before the loop if o is not an XPCustomObject; failures on single properties
  ''' are swallowed, and those properties stay unset.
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

Imports NortaVan.Core.General
Imports DevExpress.Xpo


''' <summary>
''' Copies a DevExpress XPO persistent object into a new instance by reflection, reading each public
''' property's value from the source member with the same name; the parameterless constructor does
''' nothing.
''' </summary>
Public Class TaxOffice


  Public Sub New()

  End Sub

  Public Sub New(o As Object)

    Dim bl2 As Boolean = True

    Dim t As Type = Me.GetType()
    Dim obj As XPCustomObject = CType(o, XPCustomObject)

    Dim af() As Reflection.PropertyInfo = t.GetProperties()
    For Each pp As Reflection.PropertyInfo In af
      Try
        Dim f As Reflection.PropertyInfo = t.GetProperty(pp.Name)
        Dim p As Reflection.Assembly = t.Assembly
        ' A property whose type is outside the NortaVan.Data.Tables namespace reads its own name
        ' from obj. A missing member or a value that does not fit throws, and the empty Catch
        ' skips that property.
        Select Case pp.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
          Case False
            f.SetValue(Me, obj.GetMemberValue(pp.Name))
          Case bl2
            ' bl2 is always True: properties typed under NortaVan.Data.Tables take the source's
            ' OID.
            f.SetValue(Me, obj.GetMemberValue("OID"))
        End Select
      Catch ex As Exception
      End Try
    Next
    obj = Nothing

  End Sub

End Class

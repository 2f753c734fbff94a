' Concrete data-contract record that extends Auxiliary with two flags, a shortcut, an update
' priority and alternatives text. Its constructor copies same-named members from a DevExpress XPO
' persistent object into its properties by reflection. Properties whose type's full name begins
' with NortaVan.Data.Tables take the source's OID instead.
Imports NortaVan.Core.General
Imports DevExpress.Xpo


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Runtime.Serialization.DataContract()> _
Public Class Size
  Inherits Auxiliary

  <Runtime.Serialization.DataMember()> _
  Property RequiresDims As Boolean

  <Runtime.Serialization.DataMember()> _
  Property AffectsPrice As Boolean

  <Runtime.Serialization.DataMember()> _
  Property Shortcut As String

  <Runtime.Serialization.DataMember()> _
  Property UpdatePriority As UpdatePriority

  <Runtime.Serialization.DataMember()> _
  Property ALTERNATIVES As String

  Public Sub New()

  End Sub

  Public Sub New(o As Object)

    Dim bl2 As Boolean = True

    ' Me.GetType() is the runtime type, so inherited properties such as CODE, SORT, OID and
    ' Created are filled too, each from the source member with the same name.
    Dim t As Type = Me.GetType()
    Dim obj As XPCustomObject = CType(o, XPCustomObject)

    Dim af() As Reflection.PropertyInfo = t.GetProperties()
    For Each pp As Reflection.PropertyInfo In af
      Try
        ' If two public properties share a name, for example through shadowing, GetProperty throws
        ' AmbiguousMatchException; the Catch skips that property and the loop goes on.
        Dim f As Reflection.PropertyInfo = t.GetProperty(pp.Name)
        Dim p As Reflection.Assembly = t.Assembly
        Select Case pp.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
          Case False
            f.SetValue(Me, obj.GetMemberValue(pp.Name))
          ' bl2 is always True, so properties typed under NortaVan.Data.Tables get the source's
          ' OID.
          Case bl2
            f.SetValue(Me, obj.GetMemberValue("OID"))
        End Select
      Catch ex As Exception
      End Try
    Next
    obj = Nothing


  End Sub

End Class

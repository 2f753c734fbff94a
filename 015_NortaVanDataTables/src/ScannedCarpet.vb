' ScannedCarpet is a DataContract class, inheriting IntBase, with Length, Width and UltraCategory.
' It can be built from an XPO persistent object. Its object constructor reflects over every public
' property, including inherited ones, and copies the source members with the same names;
' properties typed from NortaVan.Data.Tables get the source OID instead.
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Text.Json.Serialization
Imports DevExpress.Xpo


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class ScannedCarpet
  Inherits IntBase
#Region "Properties"

  <DataMember()>
  Public Property Length() As System.Decimal
  <DataMember()>
  Public Property Width() As System.Decimal
  <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
  <DataMember()>
  Public Property UltraCategory() As System.Int16

#End Region

  Public Sub New()

  End Sub
  Public Sub New(ByVal o As Object)
    Dim IsTableRef = True
    Dim t = Me.GetType
    Dim Xo = DirectCast(o, XPCustomObject)

    For Each PI As PropertyInfo In t.GetProperties
      Try
        Dim PIV = t.GetProperty(PI.Name)
        Dim A As Assembly = t.Assembly
        ' Decimal and Int16 are System types, so Length, Width and UltraCategory take the False
        ' case and are copied by name.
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

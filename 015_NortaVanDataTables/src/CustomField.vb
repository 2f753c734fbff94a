' Fills an instance by reflection from an XPO persistent object. Each public property of the
' runtime type is copied from the source member with the same name. Properties typed in the
' NortaVan.Data.Tables namespace get the source's own OID instead.
Imports System.Reflection
Imports DevExpress.Xpo


Public Class CustomField

    Sub New()

    End Sub

    Public Sub New(ByVal o As Object)
        ' The cast is outside the Try, so an argument that is not an XPCustomObject throws.
        Dim xSnst = CType(o, XPCustomObject)

        Const xGetOIDByReflection As Boolean = True
        Dim xModelType As Type = Me.[GetType]()
        For Each zProp As PropertyInfo In xModelType.GetProperties()
            ' Any failure here skips the property, which keeps its default.
            Try
                Dim xCurrentProperty = xModelType.GetProperty(zProp.Name)
                Dim xModelAssembly = xModelType.Assembly
                Dim xIsDomainModel = zProp.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not xIsDomainModel Then
                    xCurrentProperty.SetValue(Me, xSnst.GetMemberValue(zProp.Name))
                Else
                    If xIsDomainModel = xGetOIDByReflection Then
                        xCurrentProperty.SetValue(Me, xSnst.GetMemberValue("OID"))
                    End If
                End If
            Catch xEx As Exception
            End Try
        Next

        xSnst = Nothing

    End Sub

End Class

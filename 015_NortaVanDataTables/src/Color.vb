' Carries a color record as a data contract, declaring no members beyond those of Auxiliary, and
' can be filled by reflection from a DevExpress XPO object.
Imports System.Runtime.Serialization

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
<DataContract>
Public Class Color
    Inherits Auxiliary

    Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Fills each public property from the same-named member of o, an XPCustomObject; a failing
    ''' property keeps its default, while an argument of another type makes the cast throw.
    ''' </summary>
    Sub New(ByVal o As Object)

        Dim reference As Boolean = True

        Dim objType As Type = Me.GetType
        Dim xPO As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        For Each prop As System.Reflection.PropertyInfo In objType.GetProperties

            Try

                Dim objProp As System.Reflection.PropertyInfo = objType.GetProperty(prop.Name)
                Dim asembly As System.Reflection.Assembly = objType.Assembly

                ' Properties typed in the NortaVan.Data.Tables namespace get the source's OID.
                Select Case prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case reference
                        objProp.SetValue(Me, xPO.GetMemberValue("OID"))

                    Case Else
                        objProp.SetValue(Me, xPO.GetMemberValue(prop.Name))

                End Select

            Catch ex As Exception

            End Try

        Next

        xPO = Nothing


    End Sub

End Class

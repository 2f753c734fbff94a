''' <summary>
''' Declares no properties in this file. Its object constructor fills any public properties the type
''' has from an XPO object by reflection, with the same rule as Carpet, and errors on individual
''' properties are ignored. The argument is converted to XPCustomObject before the loop, so an
''' argument of any other type throws.
''' </summary>
Public Class City

    Public Sub New()
    End Sub
    Public Sub New(ByVal o As Object)


        Dim standardType As Boolean = True
        Dim thisType As Type = Me.GetType

        Dim objXPO As DevExpress.Xpo.XPCustomObject = o
        Dim props As System.Reflection.PropertyInfo() = thisType.GetProperties



        For Each Col In props
            Try
                Dim Dest As System.Reflection.PropertyInfo = thisType.GetProperty(Col.Name)
                Dim asm = thisType.Assembly


                Select Case Col.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        Dest.SetValue(Me, objXPO.GetMemberValue(Col.Name))
                    Case standardType
                        Dest.SetValue(Me, objXPO.GetMemberValue("OID"))
                End Select
            Catch ex As Exception

            End Try

        Next
        objXPO = Nothing

    End Sub

End Class

' Builds a Container from an XPO persistent object by copying same-named public properties through
' reflection, using the same per-property Try rules as Company.
Imports DevExpress.Xpo

Public Class Container

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The cast of o can throw before the loop starts, but any failure inside the loop only skips
    ''' that one property.
    ''' </summary>
    Public Sub New(ByVal o As Object)

        Dim [True] As Boolean = True
        Dim type1 As Type = Me.GetType()
        Dim oCustom As XPCustomObject = o

        For Each [property] As Reflection.PropertyInfo In type1.GetProperties()
            Try
                Dim prop2 As Reflection.PropertyInfo = type1.GetProperty([property].Name)
                Dim ass2 As Reflection.Assembly = type1.Assembly
                Select Case [property].PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        prop2.SetValue(Me, oCustom.GetMemberValue([property].Name))
                    Case [True]
                        prop2.SetValue(Me, oCustom.GetMemberValue("OID"))
                End Select
            Catch ex As Exception
                Dim AA As Exception = ex
            End Try
        Next

        oCustom = Nothing
    End Sub

End Class

''' <summary>
''' Populates an AssignmentType from a DevExpress XPO object by reflection, one public property at a
''' time, each assignment guarded on its own.
''' </summary>
Public Class AssignmentType

    Public Sub New()
    End Sub

    Public Sub New(ByVal o As Object)
        Dim bol As Boolean = True

        Dim type As Type = Me.GetType()
        Dim obj As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        For Each props As System.Reflection.PropertyInfo In type.GetProperties
            Try
                Dim property1 As System.Reflection.PropertyInfo = type.GetProperty(props.Name)
                Dim assembly As System.Reflection.Assembly = type.Assembly
                ' A generic property type such as Nullable(Of Int32) has a FullName beginning with
                ' System, so it takes the by-name arm.
                Select Case props.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        property1.SetValue(Me, obj.GetMemberValue(props.Name), Nothing)
                    ' bol is always True, so this arm takes every property whose type lies under
                    ' NortaVan.Data.Tables.
                    Case bol
                        property1.SetValue(Me, obj.GetMemberValue("OID"), Nothing)
                End Select
            Catch ex As Exception

            End Try
        Next
        obj = Nothing

    End Sub

End Class

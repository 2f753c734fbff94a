''' <summary>
''' Creates an AppMessage from a DevExpress XPO object by copying its public properties through
''' reflection; the parameterless constructor sets nothing.
''' </summary>
Public Class AppMessage
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Passing Nothing casts to Nothing, so every GetMemberValue call fails inside the Try and all
    ''' properties keep their defaults.
    ''' </summary>
    Public Sub New(ByVal o As Object)
        Dim bol As Boolean = True

        Dim type As Type = Me.GetType()
        Dim obj As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        ' Each property has its own Try, so a failing assignment, such as a property with no
        ' setter or a value of the wrong type, leaves only that property at its default.
        For Each props As System.Reflection.PropertyInfo In type.GetProperties
            Try
                Dim property1 As System.Reflection.PropertyInfo = type.GetProperty(props.Name)
                Dim assembly As System.Reflection.Assembly = type.Assembly
                Select Case props.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        property1.SetValue(Me, obj.GetMemberValue(props.Name), Nothing)
                    Case bol
                        ' Properties typed under NortaVan.Data.Tables receive the source's own
                        ' OID, not a member of the same name.
                        property1.SetValue(Me, obj.GetMemberValue("OID"), Nothing)
                End Select
            Catch ex As Exception

            End Try
        Next
        obj = Nothing

    End Sub
End Class

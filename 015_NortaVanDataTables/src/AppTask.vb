''' <summary>
''' Maps a DevExpress XPO object onto an AppTask; the reflection constructor does all the work and
''' the empty one leaves every property at its default.
''' </summary>
Public Class AppTask
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds the object from an XPCustomObject, copying each public property by name, or the OID
    ''' for types under NortaVan.Data.Tables.
    ''' </summary>
    Public Sub New(ByVal o As Object)
        Dim bol As Boolean = True

        Dim type As Type = Me.GetType()
        Dim obj As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        For Each props As System.Reflection.PropertyInfo In type.GetProperties
            Try
                Dim property1 As System.Reflection.PropertyInfo = type.GetProperty(props.Name)
                Dim assembly As System.Reflection.Assembly = type.Assembly
                Select Case props.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        ' When the source returns Nothing for a value-type property such as
                        ' Boolean or DateTime, SetValue stores that type's default value.
                        property1.SetValue(Me, obj.GetMemberValue(props.Name), Nothing)
                    Case bol
                        property1.SetValue(Me, obj.GetMemberValue("OID"), Nothing)
                End Select
            Catch ex As Exception

            End Try
        Next
        obj = Nothing

    End Sub
End Class

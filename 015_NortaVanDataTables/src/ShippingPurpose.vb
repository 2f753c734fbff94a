' Declares a shipping purpose class and a reflection-based constructor that fills its public
' properties from an XPO persistent object by member name.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Reflection

Public Class ShippingPurpose

#Region "Properties"


#End Region

#Region "Functions"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Table-typed properties get the source OID, and errors are swallowed per property. The source
    ''' reference is cleared at the end without affecting the object.
    ''' </summary>
    Public Sub New(o As Object)
        Dim isTrue As Boolean = True
        Dim objType As System.Type = Me.GetType()
        Dim source As XPCustomObject = CType(o, XPCustomObject)
        For Each prop As PropertyInfo In objType.GetProperties()
            Try
                Dim target As PropertyInfo = objType.GetProperty(prop.Name)
                Dim isTableType As Boolean = prop.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                If Not isTableType Then
                    target.SetValue(Me, source.GetMemberValue(prop.Name))
                ElseIf isTableType = isTrue Then
                    target.SetValue(Me, source.GetMemberValue("OID"))
                End If
            Catch ex As Exception
            End Try
        Next
        source = Nothing
    End Sub

#End Region

End Class

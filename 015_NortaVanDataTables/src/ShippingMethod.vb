' Declares a shipping method class with no properties here and a constructor that copies
' same-named members from an XPO persistent object by reflection, skipping any property whose copy
' throws.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports System.Reflection

Public Class ShippingMethod

#Region "Properties"


#End Region

#Region "Functions"

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The cast to XPCustomObject sits outside the Try, so a source of the wrong type fails the
    ''' whole constructor.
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

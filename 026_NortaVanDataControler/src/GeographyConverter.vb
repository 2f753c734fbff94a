' Lets XPO store SqlGeography values in a string column. Saving writes the geography's text form.
' Loading parses strings back into SqlGeography and passes any other value through unchanged.
Imports System.Data.SqlTypes
Imports DevExpress.Xpo.Metadata
Imports Microsoft.SqlServer.Types

Public Class GeographyConverter
    Inherits ValueConverter

    Public Overrides Function ConvertFromStorageType(value As Object) As Object
        If TypeOf (value) Is String Then
            Return SqlGeography.Parse(CStr(value))
        End If

        Return value
    End Function

    Public Overrides Function ConvertToStorageType(value As Object) As Object
        ' Nothing stays Nothing, so null columns round-trip. Any value that is not a SqlGeography
        ' fails in CType.
        If value Is Nothing Then Return Nothing
        Return CType(value, SqlGeography).ToString
    End Function

    Public Overrides ReadOnly Property StorageType As Type
        Get
            Return GetType(String)
        End Get
    End Property

End Class

' Defines a plain data holder of auto-implemented properties, with no validation, behavior or
' links between fields.
Imports NortaVan.Data.MobilePoint
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Utils.MyData


Public Class cp
    Public Property Address As String
    Public Property Area As String
    Public Property AreaCode As String
    Public Property Distance As Decimal
    Public Property FullName As String
    ''' <summary>
    ''' Lat and Lon are strings, unlike the Decimal Distance, so numeric use needs parsing.
    ''' </summary>
    Public Property Lat As String
    Public Property Lon As String
    Public Property OID As System.Guid
    Public Property Sort As System.Int16
    Public Property Region As String
    Public Property Year As System.Int16
End Class

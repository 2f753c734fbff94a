' Declares plain data shapes for System.Text.Json: a loading address and an error record holding
' code, message and stack trace; the Helper module is empty.
Imports System.Text.Encodings.Web
Imports System.Text.Json
Imports System.Text.Json.Serialization
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

''' <summary>
''' Null properties are left out of the serialized JSON, so a partly filled address writes only the
''' parts that are set; an empty string is still written.
''' </summary>
Public Class LoadingAddress
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property Country As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property CountryCode As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property City As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property Street As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property Number As String

    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingNull)>
    Public Property Postal As String
End Class

Namespace Simply
    Partial Public Module Helper


    End Module

    ''' <summary>
    ''' Has no ignore attributes, so null fields are written as JSON null.
    ''' </summary>
    Public Class errors
        Public Property code As String
        ''' <summary>
        ''' Brackets escape the Error keyword; with default naming the JSON name stays "error".
        ''' </summary>
        Public Property [error] As String
        Public Property stackTrace As String
    End Class
End Namespace

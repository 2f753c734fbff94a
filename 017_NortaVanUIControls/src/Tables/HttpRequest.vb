' Captures one HTTP call: the caller's IP, the method, the request and result text, and the status
' code, plus its own OID, Counter and Created and Updated fields.
Imports System.Runtime.Serialization

Namespace Tables

        <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
        <DataContract>
        Public Class HttpRequest
            <DataMember>
            Public Property FromIp As String
            <DataMember>
            Public Property Method As String
            <DataMember>
            Public Property Request As String
            <DataMember>
            Public Property Result As String
            ''' <summary>
            ''' The status code is held as a String, so it is not restricted to numeric values.
            ''' </summary>
            <DataMember>
            Public Property StatusCode As String
            <DataMember>
            Public Property OID As Guid
            <DataMember>
            Public Property Counter As Long
            <DataMember>
            Public Property Created As Date
            <DataMember>
            Public Property Updated As Date

        End Class

End Namespace
